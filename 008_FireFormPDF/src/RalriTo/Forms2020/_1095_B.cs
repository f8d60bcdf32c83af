using System;
using System.Collections.Generic;
using DorbeVo;
using DorbeVo.Forms2020;
using static DorbeVo.InterfaceExtensions;


namespace RalriTo.Forms2020
{
    [FormYear(2020)]
    [FormType("1095-B")]
    [DataObject]
    [DataOperationClass(typeof(_1095_B_DatabaseOperations))]
    public partial class _1095_B : I_1095_B, IId, IFormValidation, IFireFormPayer, IFireFormRecipient
    {
        #region StateAbbrevations
        /// <summary>
        /// Returns a fresh copy of StateFiling on each call, so a caller can add or remove entries
        /// without changing the shared list. If StateFiling is null, the List constructor throws
        /// ArgumentNullException.
        /// </summary>
        public List<string> StateFilingList() { return new List<string>(StateFiling); }
        #endregion


        public long Id { get; set; }

        #region Issuer Information
        private string _Issuer_EIN_;
        /// <summary>
        /// The IRS assigned Employer Identification Number for the employer for the applicable health coverage
        /// </summary>
        public string Issuer_EIN_
        {
            // Both accessors apply the same 11-character limit, so a value read back never exceeds
            // it even if the backing field is assigned directly. The null-conditional call leaves
            // null as null rather than turning it into an empty string. An EIN written as two
            // digits, a dash and seven digits is 10 characters and is kept whole.
            get => _Issuer_EIN_?.Truncate(11);
            set => _Issuer_EIN_ = value?.Truncate(11);
        }

        private string _Issuer_Name_;
        /// <summary>
        /// Name of the employer of the applicable health coverage
        /// </summary>
        public string Issuer_Name_
        {
            // Names and street lines for the issuer, responsible person and employer allow up to
            // 250 characters.
            get => _Issuer_Name_?.Truncate(250);
            set => _Issuer_Name_ = value?.Truncate(250);
        }

        private string _Issuer_Address_;
        public string Issuer_Address_
        {
            get => _Issuer_Address_?.Truncate(250);
            set => _Issuer_Address_ = value?.Truncate(250);
        }

        private string _Issuer_Address2_;
        public string Issuer_Address2_
        {
            get => _Issuer_Address2_?.Truncate(250);
            set => _Issuer_Address2_ = value?.Truncate(250);
        }

        private string _Issuer_City_town_;
        /// <summary>
        /// The city, town,or post office of the employer for the applicable coverage
        /// </summary>
        public string Issuer_City_town_
        {
            get => _Issuer_City_town_?.Truncate(60);
            set => _Issuer_City_town_ = value?.Truncate(60);
        }

        private string _Issuer_State_province_;
        /// <summary>
        /// The state or province of the employer for the applicable health coverage
        /// </summary>
        public string Issuer_State_province_
        {
            // Truncation runs before ToUpper, so the 25-character limit is counted on the text as
            // entered. ToUpper without arguments uses the current culture, so the stored letters
            // can differ between machines; under a Turkish culture a lowercase i does not become a
            // plain I.
            get => _Issuer_State_province_?.Truncate(25).ToUpper();
            set => _Issuer_State_province_ = value?.Truncate(25).ToUpper();
        }

        private string _Issuer_Zipcode_;
        /// <summary>
        /// The zip or foreign postal code for the employer of the applicable health coverage
        /// </summary>
        public string Issuer_Zipcode_
        {
            // A nine-digit ZIP code with its dash is 10 characters. The 15-character limit leaves
            // room for longer foreign postal codes.
            get => _Issuer_Zipcode_?.Truncate(15);
            set => _Issuer_Zipcode_ = value?.Truncate(15);
        }

        private string _Issuer_Country_code_;
        /// <summary>
        /// The country code of the employer for the applicable health coverage
        /// </summary>
        public string Issuer_Country_code_
        {
            // Issuer country allows 15 characters, fewer than the responsible person's and
            // employer's 100.
            get => _Issuer_Country_code_?.Truncate(15).ToUpper();
            set => _Issuer_Country_code_ = value?.Truncate(15).ToUpper();
        }

        private string _Issuer_Telephone_;
        /// <summary>
        /// Issuer Telephone number
        /// </summary>
        public string Issuer_Telephone_
        {
            get => _Issuer_Telephone_?.Truncate(25);
            set => _Issuer_Telephone_ = value?.Truncate(25);
        }

        private string _Issuer_Email_;
        /// <summary>
        /// Issuer Email address
        /// </summary>
        public string Issuer_Email_
        {
            // Email addresses are limited to 250 characters and keep their case; no format check
            // is made here.
            get => _Issuer_Email_?.Truncate(250);
            set => _Issuer_Email_ = value?.Truncate(250);
        }
        #endregion

        #region Responsible Individual 

        private string _SSN_TIN_;
        /// <summary>
        /// individual’s social security number or other taxpayer identification number
        /// </summary>
        public string SSN_TIN_
        {
            // The 11-character limit fits a nine-digit number with its two dashes exactly (9 + 2 =
            // 11). A longer entry loses its trailing characters instead of being rejected.
            get => _SSN_TIN_?.Truncate(11);
            set => _SSN_TIN_ = value?.Truncate(11);
        }

        private string _First_name_;
        /// <summary>
        /// Responsible individual's first name
        /// </summary>
        public string First_name_
        {
            get => _First_name_?.Truncate(250);
            set => _First_name_ = value?.Truncate(250);
        }

        private string _Middle_name_;
        /// <summary>
        /// Responsible individual's middle name
        /// </summary>
        public string Middle_name_
        {
            get => _Middle_name_?.Truncate(20);
            set => _Middle_name_ = value?.Truncate(20);
        }

        private string _Last_name_;
        /// <summary>
        /// Responsible individual's last name
        /// </summary>
        public string Last_name_
        {
            // Last name is limited to 20 characters while first name allows 250. A 25-character
            // surname loses its last 5 characters.
            get => _Last_name_?.Truncate(20);
            set => _Last_name_ = value?.Truncate(20);
        }

        private string _Suffix_;
        /// <summary>
        /// Responsible individual's suffix
        /// </summary>
        public string Suffix_
        {
            get => _Suffix_?.Truncate(25);
            set => _Suffix_ = value?.Truncate(25);
        }

        /// <summary>
        /// Individual's date of birth. format of YYYY-MM-DD
        /// Required
        /// </summary>
        public DateTime? Date_of_birth_
        { get; set; }
        #endregion

        #region Responsible Address 
        private string _Responsible_Address_;
        /// <summary>
        /// Address of the responsible individual
        /// Required
        /// </summary>
        public string Responsible_Address_
        {
            // These accessors accept null and empty text, so the Required note is not enforced by
            // the property itself.
            get => _Responsible_Address_?.Truncate(250);
            set => _Responsible_Address_ = value?.Truncate(250);
        }

        private string _Responsible_Address_2_;
        public string Responsible_Address_2_
        {
            get => _Responsible_Address_2_?.Truncate(250);
            set => _Responsible_Address_2_ = value?.Truncate(250);
        }

        private string _Responsible_City_town_;
        /// <summary>
        /// Responsible individual's City, town, or post office
        /// Required
        /// </summary>
        public string Responsible_City_town_
        {
            get => _Responsible_City_town_?.Truncate(60);
            set => _Responsible_City_town_ = value?.Truncate(60);
        }

        private string _Responsible_State_province_;
        /// <summary>
        /// Responsible individual's State or province
        /// Required
        /// </summary>
        public string Responsible_State_province_
        {
            // This state limit is 17 characters, not the 25 used for the issuer and employer
            // state. A 20-character value keeps only its first 17 characters.
            get => _Responsible_State_province_?.Truncate(17).ToUpper();
            set => _Responsible_State_province_ = value?.Truncate(17).ToUpper();
        }

        private string _Responsible_Zipcode_;
        /// <summary>
        /// Responsible individual's Zip code
        /// Required
        /// </summary>
        public string Responsible_Zipcode_
        {
            get => _Responsible_Zipcode_?.Truncate(15);
            set => _Responsible_Zipcode_ = value?.Truncate(15);
        }

        private string _Responsible_Country_code_;
        /// <summary>
        /// Responsible individual's Country
        /// required
        /// </summary>
        public string Responsible_Country_code_
        {
            // Country is limited to 100 characters here and for the employer, but to 15 for the
            // issuer. Lowercase input such as "us" is stored as "US".
            get => _Responsible_Country_code_?.Truncate(100).ToUpper();
            set => _Responsible_Country_code_ = value?.Truncate(100).ToUpper();
        }

        /// <summary>
        /// Responsible individual's Phone number
        /// </summary>
        private string _Responsible_Phone_;
        public string Responsible_Phone_
        {
            // The phone number is kept as text, so any spaces, dashes or parentheses entered count
            // toward the 25-character limit.
            get => _Responsible_Phone_?.Truncate(25);
            set => _Responsible_Phone_ = value?.Truncate(25);
        }

        private string _Responsible_Email_;
        /// <summary>
        /// Responsible individual's Email address
        /// </summary>
        public string Responsible_Email_
        {
            get => _Responsible_Email_?.Truncate(250);
            set => _Responsible_Email_ = value?.Truncate(250);
        }
        #endregion

        #region Other Payer Info
        private string _Origin_health_cover_;
        /// <summary>
        /// Name of the entity that had primary legal responsibility for providing minimum essential coverage under the health plan of the issuer as of the last day of the most calendar month
        /// </summary>
        public string Origin_health_cover_
        {
            // This name is kept in upper case, like the state and country codes, while the
            // employer and issuer names keep the case they were entered in.
            get => _Origin_health_cover_?.Truncate(60).ToUpper();
            set => _Origin_health_cover_ = value?.Truncate(60).ToUpper();
        }

        private string _Employer_Name_;
        /// <summary>
        /// Issuer's Business name of the Employer who sponsored 
        /// </summary>
        public string Employer_Name_
        {
            get => _Employer_Name_?.Truncate(250);
            set => _Employer_Name_ = value?.Truncate(250);
        }
        private string _Employer_ID_EIN_;
        /// <summary>
        /// The IRS assigned Employer Identification Number for the employer who sponsored the applicable health coverage
        /// </summary>
        public string Employer_ID_EIN_
        {
            // The employer EIN follows the same 11-character limit as the issuer EIN, so both
            // identifiers are cut at the same point.
            get => _Employer_ID_EIN_?.Truncate(11);
            set => _Employer_ID_EIN_ = value?.Truncate(11);
        }
        private string _Employer_Address_;
        /// <summary>
        /// Be sure to include street address
        /// </summary>
        public string Employer_Address_
        {
            get => _Employer_Address_?.Truncate(250);
            set => _Employer_Address_ = value?.Truncate(250);
        }
        private string _Employer_Address_2_;
        public string Employer_Address_2_
        {
            get => _Employer_Address_2_?.Truncate(250);
            set => _Employer_Address_2_ = value?.Truncate(250);
        }

        private string _Employer_City_town_;
        /// <summary>
        /// The city, town, or post of the employer for the applicable health coverage
        /// </summary>
        public string Employer_City_town_
        {
            get => _Employer_City_town_?.Truncate(60);
            set => _Employer_City_town_ = value?.Truncate(60);
        }

        private string _Employer_State_province_;
        /// <summary>
        /// The state or province of the employer for the applicable health coverage
        /// </summary>
        public string Employer_State_province_
        {
            get => _Employer_State_province_?.Truncate(25).ToUpper();
            // The employer state is upper-cased after truncation, the same order used for the
            // issuer state, so the same culture rules apply.
            set => _Employer_State_province_ = value?.Truncate(25).ToUpper();
        }
        private string _Employer_Country_code_;
        /// <summary>
        /// The country code of the employer for the applicable health coverage
        /// </summary>
        public string Employer_Country_code_
        {
            get => _Employer_Country_code_?.Truncate(100).ToUpper();
            set => _Employer_Country_code_ = value?.Truncate(100).ToUpper();
        }

        private string _Employer_ZIP_code_;
        /// <summary>
        /// The zip or foreign postal code for the employer who sponsored the applicable health coverage
        /// </summary>
        public string Employer_ZIP_code_
        {
            get => _Employer_ZIP_code_?.Truncate(15);
            set => _Employer_ZIP_code_ = value?.Truncate(15);
        }
        #endregion

        #region Covered Individuals 


        private string _Covered_FirstName1_;
        /// <summary>
        /// First Name of 1st Individual offered health insurance
        /// </summary>
        public string Covered_FirstName1_
        {
            // Covered names are limited to 20 characters for both first and last name, unlike the
            // responsible person's 250-character first name.
            get => _Covered_FirstName1_?.Truncate(20);
            set => _Covered_FirstName1_ = value?.Truncate(20);
        }

        private string _Covered_MiddleInitial1_;
        /// <summary>
        /// Middle Initial of 1st Individual offered health insurance
        /// </summary>
        public string Covered_MiddleInitial1_
        {
            // Only one character is kept, so a full middle name such as "Ann" is stored as "A".
            // Other covered people follow the same one-character rule.
            get => _Covered_MiddleInitial1_?.Truncate(1);
            set => _Covered_MiddleInitial1_ = value?.Truncate(1);
        }

        private string _Covered_LastName1_;
        /// <summary>
        /// Last Name of 1st Individual offered health insurance 
        /// </summary>
        public string Covered_LastName1_
        {
            get => _Covered_LastName1_?.Truncate(20);
            set => _Covered_LastName1_ = value?.Truncate(20);
        }

        private string _Covered_SSN_TIN1_;
        /// <summary>
        /// Part of The social security number or other taxpayer identification number for the first covered individual .
        /// </summary>
        public string Covered_SSN_TIN1_
        {
            get => _Covered_SSN_TIN1_?.Truncate(11);
            set => _Covered_SSN_TIN1_ = value?.Truncate(11);
        }

        /// <summary>
        /// A null date means none was entered. The value is held as a DateTime, so no text format
        /// is stored with it.
        /// </summary>
        public DateTime? Covered_DOB1_
        { get; set; }
        /// <summary>
        /// Nothing in this class links this flag to Jan1_ through Dec1_. Setting it to true leaves
        /// the twelve month flags unchanged, and setting a month does not change it.
        /// </summary>
        public bool? Covered_all_12_months1_
        { get; set; }
        /// <summary>
        /// Each month flag has three states: true, false, and null when nothing was entered. Code
        /// reading these flags has to decide how to treat null, since it is distinct from false.
        /// </summary>
        public bool? Jan1_
        { get; set; }
        public bool? Feb1_
        { get; set; }
        public bool? Mar1_
        { get; set; }
        public bool? Apr1_
        { get; set; }
        public bool? May1_
        { get; set; }
        public bool? Jun1_
        { get; set; }
        public bool? Jul1_
        { get; set; }
        public bool? Aug1_
        { get; set; }
        public bool? Sep1_
        { get; set; }
        public bool? Oct1_
        { get; set; }
        public bool? Nov1_
        { get; set; }
        public bool? Dec1_
        { get; set; }

        /// <summary>
        /// The second to fifth covered people repeat the first person's fields and length limits.
        /// Each set is independent; clearing one person's fields does not shift the others up.
        /// </summary>
        private string _Covered_FirstName2_;
        /// <summary>
        /// First Name of 2nd Individual offered health insurance
        /// </summary>
        public string Covered_FirstName2_
        {
            get => _Covered_FirstName2_?.Truncate(20);
            set => _Covered_FirstName2_ = value?.Truncate(20);
        }

        private string _Covered_MiddleInitial2_;
        /// <summary>
        /// Middle Initial of 2nd Individual offered health insurance
        /// </summary>
        public string Covered_MiddleInitial2_
        {
            get => _Covered_MiddleInitial2_?.Truncate(1);
            set => _Covered_MiddleInitial2_ = value?.Truncate(1);
        }

        private string _Covered_LastName2_;
        /// <summary>
        /// Last Name of 2nd Individual offered health insurance 
        /// </summary>
        public string Covered_LastName2_
        {
            get => _Covered_LastName2_?.Truncate(20);
            set => _Covered_LastName2_ = value?.Truncate(20);
        }

        private string _Covered_SSN_TIN2_;
        /// <summary>
        /// Part of The social security number or other taxpayer identification number for the 2nd covered individual .
        /// </summary>
        public string Covered_SSN_TIN2_
        {
            get => _Covered_SSN_TIN2_?.Truncate(11);
            set => _Covered_SSN_TIN2_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB2_
        { get; set; }
        public bool? Covered_all_12_months2_
        { get; set; }
        public bool? Jan2_
        { get; set; }
        public bool? Feb2_
        { get; set; }
        public bool? Mar2_
        { get; set; }
        public bool? Apr2_
        { get; set; }
        public bool? May2_
        { get; set; }
        public bool? Jun2_
        { get; set; }
        public bool? Jul2_
        { get; set; }
        public bool? Aug2_
        { get; set; }
        public bool? Sep2_
        { get; set; }
        public bool? Oct2_
        { get; set; }
        public bool? Nov2_
        { get; set; }
        public bool? Dec2_
        { get; set; }

        private string _Covered_FirstName3_;
        /// <summary>
        /// First Name of 3rd Individual offered health insurance
        /// </summary>
        public string Covered_FirstName3_
        {
            get => _Covered_FirstName3_?.Truncate(20);
            set => _Covered_FirstName3_ = value?.Truncate(20);
        }

        private string _Covered_MiddleInitial3_;
        /// <summary>
        /// Middle Initial of 3rd Individual offered health insurance
        /// </summary>
        public string Covered_MiddleInitial3_
        {
            get => _Covered_MiddleInitial3_?.Truncate(1);
            set => _Covered_MiddleInitial3_ = value?.Truncate(1);
        }

        private string _Covered_LastName3_;
        /// <summary>
        /// Last Name of 3rd Individual offered health insurance 
        /// </summary>
        public string Covered_LastName3_
        {
            get => _Covered_LastName3_?.Truncate(20);
            set => _Covered_LastName3_ = value?.Truncate(20);
        }

        private string _Covered_SSN_TIN3_;
        /// <summary>
        /// Part of The social security number or other taxpayer identification number for the 3rd covered individual .
        /// </summary>
        public string Covered_SSN_TIN3_
        {
            get => _Covered_SSN_TIN3_?.Truncate(11);
            set => _Covered_SSN_TIN3_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB3_
        { get; set; }
        public bool? Covered_all_12_months3_
        { get; set; }
        public bool? Jan3_
        { get; set; }
        public bool? Feb3_
        { get; set; }
        public bool? Mar3_
        { get; set; }
        public bool? Apr3_
        { get; set; }
        public bool? May3_
        { get; set; }
        public bool? Jun3_
        { get; set; }
        public bool? Jul3_
        { get; set; }
        public bool? Aug3_
        { get; set; }
        public bool? Sep3_
        { get; set; }
        public bool? Oct3_
        { get; set; }
        public bool? Nov3_
        { get; set; }
        public bool? Dec3_
        { get; set; }
        private string _Covered_FirstName4_;
        /// <summary>
        /// First Name of 4th Individual offered health insurance
        /// </summary>
        public string Covered_FirstName4_
        {
            get => _Covered_FirstName4_?.Truncate(20);
            set => _Covered_FirstName4_ = value?.Truncate(20);
        }

        private string _Covered_MiddleInitial4_;
        /// <summary>
        /// Middle Initial of 4th Individual offered health insurance
        /// </summary>
        public string Covered_MiddleInitial4_
        {
            get => _Covered_MiddleInitial4_?.Truncate(1);
            set => _Covered_MiddleInitial4_ = value?.Truncate(1);
        }

        private string _Covered_LastName4_;
        /// <summary>
        /// Last Name of 4th Individual offered health insurance 
        /// </summary>
        public string Covered_LastName4_
        {
            get => _Covered_LastName4_?.Truncate(20);
            set => _Covered_LastName4_ = value?.Truncate(20);
        }

        private string _Covered_SSN_TIN4_;
        /// <summary>
        /// Part of The social security number or other taxpayer identification number for the 4th covered individual .
        /// </summary>
        public string Covered_SSN_TIN4_
        {
            get => _Covered_SSN_TIN4_?.Truncate(11);
            set => _Covered_SSN_TIN4_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB4_
        { get; set; }
        public bool? Covered_all_12_months4_
        { get; set; }
        public bool? Jan4_
        { get; set; }
        public bool? Feb4_
        { get; set; }
        public bool? Mar4_
        { get; set; }
        public bool? Apr4_
        { get; set; }
        public bool? May4_
        { get; set; }
        public bool? Jun4_
        { get; set; }
        public bool? Jul4_
        { get; set; }
        public bool? Aug4_
        { get; set; }
        public bool? Sep4_
        { get; set; }
        public bool? Oct4_
        { get; set; }
        public bool? Nov4_
        { get; set; }
        public bool? Dec4_
        { get; set; }
        private string _Covered_FirstName5_;
        /// <summary>
        /// First Name of 5th Individual offered health insurance
        /// </summary>
        public string Covered_FirstName5_
        {
            get => _Covered_FirstName5_?.Truncate(20);
            set => _Covered_FirstName5_ = value?.Truncate(20);
        }

        private string _Covered_MiddleInitial5_;
        /// <summary>
        /// Middle Initial of 5th Individual offered health insurance
        /// </summary>
        public string Covered_MiddleInitial5_
        {
            get => _Covered_MiddleInitial5_?.Truncate(1);
            set => _Covered_MiddleInitial5_ = value?.Truncate(1);
        }

        private string _Covered_LastName5_;
        /// <summary>
        /// Last Name of 5th Individual offered health insurance 
        /// </summary>
        public string Covered_LastName5_
        {
            get => _Covered_LastName5_?.Truncate(20);
            set => _Covered_LastName5_ = value?.Truncate(20);
        }

        private string _Covered_SSN_TIN5_;
        /// <summary>
        /// Part of The social security number or other taxpayer identification number for the 5th covered individual .
        /// </summary>
        public string Covered_SSN_TIN5_
        {
            get => _Covered_SSN_TIN5_?.Truncate(11);
            set => _Covered_SSN_TIN5_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB5_
        { get; set; }
        public bool? Covered_all_12_months5_
        { get; set; }
        public bool? Jan5_
        { get; set; }
        public bool? Feb5_
        { get; set; }
        public bool? Mar5_
        { get; set; }
        public bool? Apr5_
        { get; set; }
        public bool? May5_
        { get; set; }
        public bool? Jun5_
        { get; set; }
        public bool? Jul5_
        { get; set; }
        public bool? Aug5_
        { get; set; }
        public bool? Sep5_
        { get; set; }
        public bool? Oct5_
        { get; set; }
        public bool? Nov5_
        { get; set; }
        public bool? Dec5_
        { get; set; }

        private string _Covered_FirstName6_;
        private string _Covered_MiddleInitial6_;
        private string _Covered_LastName6_;
        private string _Covered_SSN_TIN6_;
        private string _Covered_FirstName7_;
        private string _Covered_MiddleInitial7_;
        private string _Covered_LastName7_;
        private string _Covered_SSN_TIN7_;
        private string _Covered_FirstName8_;
        private string _Covered_MiddleInitial8_;
        private string _Covered_LastName8_;
        private string _Covered_SSN_TIN8_;
        private string _Covered_FirstName9_;
        private string _Covered_MiddleInitial9_;
        private string _Covered_LastName9_;
        private string _Covered_SSN_TIN9_;
        private string _Covered_FirstName10_;
        private string _Covered_MiddleInitial10_;
        private string _Covered_LastName10_;
        private string _Covered_SSN_TIN10_;
        private string _Covered_FirstName11_;
        private string _Covered_MiddleInitial11_;
        private string _Covered_LastName11_;
        private string _Covered_SSN_TIN11_;
        private string _Covered_FirstName12_;
        private string _Covered_MiddleInitial12_;
        private string _Covered_LastName12_;
        private string _Covered_SSN_TIN12_;
        private string _Covered_FirstName13_;
        private string _Covered_MiddleInitial13_;
        private string _Covered_LastName13_;
        private string _Covered_SSN_TIN13_;
        private string _Covered_FirstName14_;
        private string _Covered_MiddleInitial14_;
        private string _Covered_LastName14_;
        private string _Covered_SSN_TIN14_;
        private string _Covered_FirstName15_;
        private string _Covered_MiddleInitial15_;
        private string _Covered_LastName15_;
        private string _Covered_SSN_TIN15_;
        private string _Covered_FirstName16_;
        private string _Covered_MiddleInitial16_;
        private string _Covered_LastName16_;
        private string _Covered_SSN_TIN16_;
        private string _Covered_FirstName17_;
        private string _Covered_MiddleInitial17_;
        private string _Covered_LastName17_;
        private string _Covered_SSN_TIN17_;
        private string _Covered_FirstName18_;
        private string _Covered_MiddleInitial18_;
        private string _Covered_LastName18_;
        private string _Covered_SSN_TIN18_;

        #endregion




    }
}
