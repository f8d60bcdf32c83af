/*
 * Models one 1095-B return for 2020 as a flat set of nullable properties for the issuer, the
 * responsible individual, the employer and other payer, and numbered covered-person rows. Every
 * string property shown here passes its value through Truncate with its own limit on both set and
 * get, and the state, country and origin fields also upper-case it, so any reader, ToFieldData
 * included, sees the limited and normalized text. Dates and yes/no boxes are plain nullable
 * auto-properties in which null means nothing was entered. ToFieldData reads the properties in a
 * fixed sequence and turns each into a named string, bool or date entry whose name ends in "#".
 * The only state is the instance's own fields, and no method depends on another having run first.
 */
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
        /// Copies StateFiling into a new List&lt;string&gt; on every call, so a caller may sort,
        /// add to or clear the result without changing StateFiling itself. If StateFiling is null,
        /// the List&lt;string&gt; constructor throws ArgumentNullException rather than returning an
        /// empty list.
        /// </summary>
        public List<string> StateFilingList() { return new List<string>(StateFiling); }
        #endregion


        /// <summary>
        /// Id is a long, so a fresh instance holds 0 until the key is assigned; Id is not one of
        /// the entries ToFieldData produces.
        /// </summary>
        public long Id { get; set; }

        #region Issuer Information
        /// <summary>
        /// Holds the issuer EIN as the setter left it: the result of Truncate(11), or null when
        /// null was assigned or the property was never set.
        /// </summary>
        private string _Issuer_EIN_;
        /// <summary>
        /// The IRS assigned Employer Identification Number for the employer for the applicable health coverage
        /// </summary>
        public string Issuer_EIN_
        {
            // Runs Truncate(11) again on read. Because of ?., a null field returns null without
            // calling Truncate, so callers get null rather than an empty string for an unset EIN.
            get => _Issuer_EIN_?.Truncate(11);
            // The EIN is kept as a string rather than a number, so leading zeros are not lost to
            // numeric conversion. A nine-digit EIN written with one dash is 10 characters, under
            // the limit of 11 that this field shares with SSN_TIN_, Employer_ID_EIN_ and every
            // Covered_SSN_TIN property.
            set => _Issuer_EIN_ = value?.Truncate(11);
        }

        /// <summary>
        /// Backing text for Issuer_Name_; ToFieldData reads it through the getter under the entry
        /// name Issuer_Name_#.
        /// </summary>
        private string _Issuer_Name_;
        /// <summary>
        /// Name of the employer of the applicable health coverage
        /// </summary>
        public string Issuer_Name_
        {
            // Applies a limit of 250 on read. This is the widest limit in the class, and it is
            // also used for the address lines, the email fields, Employer_Name_ and First_name_.
            get => _Issuer_Name_?.Truncate(250);
            // Null passes through untouched because ?. skips the call. An empty string is not
            // turned into null and is handed to Truncate like any other text.
            set => _Issuer_Name_ = value?.Truncate(250);
        }

        /// <summary>
        /// Backing text for the first issuer street line; within this class only the setter below
        /// writes it.
        /// </summary>
        private string _Issuer_Address_;
        /// <summary>
        /// Has no summary of its own but follows the same rule as Issuer_Name_: Truncate(250) on
        /// both set and get, with no upper-casing.
        /// </summary>
        public string Issuer_Address_
        {
            // The getter repeats the setter's Truncate(250), so the limit is applied even to text
            // that reached the field by a route other than the setter.
            get => _Issuer_Address_?.Truncate(250);
            set => _Issuer_Address_ = value?.Truncate(250);
        }

        /// <summary>
        /// Backing text for the second issuer address line, kept apart from Issuer_Address_ so that
        /// each line is limited to 250 on its own.
        /// </summary>
        private string _Issuer_Address2_;
        public string Issuer_Address2_
        {
            get => _Issuer_Address2_?.Truncate(250);
            // A null second line stays null; nothing here joins it to Issuer_Address_.
            set => _Issuer_Address2_ = value?.Truncate(250);
        }

        /// <summary>
        /// Backing text for the issuer city. Its limit of 60 is the same one used for
        /// Responsible_City_town_ and Employer_City_town_.
        /// </summary>
        private string _Issuer_City_town_;
        /// <summary>
        /// The city, town,or post office of the employer for the applicable coverage
        /// </summary>
        public string Issuer_City_town_
        {
            get => _Issuer_City_town_?.Truncate(60);
            // There is no upper-casing here, unlike the state and country fields next to it, so a
            // city keeps the case it was entered in.
            set => _Issuer_City_town_ = value?.Truncate(60);
        }

        /// <summary>
        /// Backing text for the issuer state; the setter stores it already limited and upper-cased.
        /// </summary>
        private string _Issuer_State_province_;
        /// <summary>
        /// The state or province of the employer for the applicable health coverage
        /// </summary>
        public string Issuer_State_province_
        {
            // Upper-cases again on read, so the result is upper case even if the field was filled
            // without the setter. For example, "ny" reads back as "NY".
            get => _Issuer_State_province_?.Truncate(25).ToUpper();
            // In value?.Truncate(25).ToUpper() the ?. short-circuits the whole chain, so a null
            // value never reaches ToUpper and no NullReferenceException occurs. ToUpper runs on
            // Truncate's result and uses the current culture, so the casing of letters such as i
            // can differ between cultures. The limit of 25 matches Employer_State_province_ and is
            // wider than the 17 used for Responsible_State_province_.
            set => _Issuer_State_province_ = value?.Truncate(25).ToUpper();
        }

        /// <summary>
        /// Backing text for the issuer postal code, stored as a string so that leading zeros and
        /// letters in foreign codes are kept.
        /// </summary>
        private string _Issuer_Zipcode_;
        /// <summary>
        /// The zip or foreign postal code for the employer of the applicable health coverage
        /// </summary>
        public string Issuer_Zipcode_
        {
            get => _Issuer_Zipcode_?.Truncate(15);
            // Limit 15, shared by all three postal-code properties. There is no upper-casing, so a
            // foreign code keeps its case, unlike Issuer_Country_code_.
            set => _Issuer_Zipcode_ = value?.Truncate(15);
        }

        /// <summary>
        /// Backing text for the issuer country code, limited and upper-cased by the setter.
        /// </summary>
        private string _Issuer_Country_code_;
        /// <summary>
        /// The country code of the employer for the applicable health coverage
        /// </summary>
        public string Issuer_Country_code_
        {
            get => _Issuer_Country_code_?.Truncate(15).ToUpper();
            // The issuer country uses a limit of 15, while Responsible_Country_code_ and
            // Employer_Country_code_ use 100. As with the state, upper-casing depends on the
            // current culture and is skipped for null.
            set => _Issuer_Country_code_ = value?.Truncate(15).ToUpper();
        }

        /// <summary>
        /// Backing text for the issuer phone, kept as entered apart from the Truncate call.
        /// </summary>
        private string _Issuer_Telephone_;
        /// <summary>
        /// Issuer Telephone number
        /// </summary>
        public string Issuer_Telephone_
        {
            get => _Issuer_Telephone_?.Truncate(25);
            // No digit or format check is made, so spaces, dashes and parentheses stay in the text
            // that Truncate(25) receives.
            set => _Issuer_Telephone_ = value?.Truncate(25);
        }

        /// <summary>
        /// Backing text for the issuer email address.
        /// </summary>
        private string _Issuer_Email_;
        /// <summary>
        /// Issuer Email address
        /// </summary>
        public string Issuer_Email_
        {
            get => _Issuer_Email_?.Truncate(250);
            // Only the limit of 250 is applied; nothing here checks for an @ or for any other part
            // of address syntax.
            set => _Issuer_Email_ = value?.Truncate(250);
        }
        #endregion

        #region Responsible Individual 

        /// <summary>
        /// Backing text for the responsible individual's taxpayer number.
        /// </summary>
        private string _SSN_TIN_;
        /// <summary>
        /// individual’s social security number or other taxpayer identification number
        /// </summary>
        public string SSN_TIN_
        {
            get => _SSN_TIN_?.Truncate(11);
            // A nine-digit number written in the usual 3-2-4 grouping with two dashes is exactly
            // 11 characters, the limit used here, so the dashed form is within it. The value is
            // not checked for digits, and null stays null.
            set => _SSN_TIN_ = value?.Truncate(11);
        }

        /// <summary>
        /// Backing text for the responsible individual's first name.
        /// </summary>
        private string _First_name_;
        /// <summary>
        /// Responsible individual's first name
        /// </summary>
        public string First_name_
        {
            get => _First_name_?.Truncate(250);
            // The first name has a limit of 250, while Middle_name_ and Last_name_ below use 20.
            // The three parts are stored apart, and ToFieldData emits each under its own name.
            set => _First_name_ = value?.Truncate(250);
        }

        /// <summary>
        /// Backing text for the responsible individual's middle name.
        /// </summary>
        private string _Middle_name_;
        /// <summary>
        /// Responsible individual's middle name
        /// </summary>
        public string Middle_name_
        {
            get => _Middle_name_?.Truncate(20);
            // The limit of 20 applies to a whole middle name here. The covered-person middle
            // initials use a limit of 1 instead.
            set => _Middle_name_ = value?.Truncate(20);
        }

        /// <summary>
        /// Backing text for the responsible individual's last name.
        /// </summary>
        private string _Last_name_;
        /// <summary>
        /// Responsible individual's last name
        /// </summary>
        public string Last_name_
        {
            get => _Last_name_?.Truncate(20);
            // Uses the same limit of 20 as Middle_name_; null stays null without reaching
            // Truncate.
            set => _Last_name_ = value?.Truncate(20);
        }

        /// <summary>
        /// Backing text for the responsible individual's suffix.
        /// </summary>
        private string _Suffix_;
        /// <summary>
        /// Responsible individual's suffix
        /// </summary>
        public string Suffix_
        {
            get => _Suffix_?.Truncate(25);
            // Limit 25, wider than the 20 given to each Covered_Suffix property.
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
        /// <summary>
        /// Backing text for the responsible individual's street line.
        /// </summary>
        private string _Responsible_Address_;
        /// <summary>
        /// Address of the responsible individual
        /// Required
        /// </summary>
        public string Responsible_Address_
        {
            get => _Responsible_Address_?.Truncate(250);
            // The Required note is not enforced by this property. The setter accepts null and
            // empty text like any other field, so nothing in this class rejects a missing address.
            set => _Responsible_Address_ = value?.Truncate(250);
        }

        /// <summary>
        /// Backing text for the second responsible-address line.
        /// </summary>
        private string _Responsible_Address_2_;
        public string Responsible_Address_2_
        {
            get => _Responsible_Address_2_?.Truncate(250);
            // Limited to 250 separately from the first line; ToFieldData emits it as
            // Responsible_Address_2_#.
            set => _Responsible_Address_2_ = value?.Truncate(250);
        }

        /// <summary>
        /// Backing text for the responsible individual's city.
        /// </summary>
        private string _Responsible_City_town_;
        /// <summary>
        /// Responsible individual's City, town, or post office
        /// Required
        /// </summary>
        public string Responsible_City_town_
        {
            get => _Responsible_City_town_?.Truncate(60);
            // Limit 60, matching the issuer and employer city fields, with no case change.
            set => _Responsible_City_town_ = value?.Truncate(60);
        }

        /// <summary>
        /// Backing text for the responsible individual's state, stored already upper-cased.
        /// </summary>
        private string _Responsible_State_province_;
        /// <summary>
        /// Responsible individual's State or province
        /// Required
        /// </summary>
        public string Responsible_State_province_
        {
            get => _Responsible_State_province_?.Truncate(17).ToUpper();
            // Limit 17, the narrowest of the three state properties (the issuer and employer ones
            // use 25). Truncate runs first and ToUpper second, in the current culture, and a null
            // value skips both calls.
            set => _Responsible_State_province_ = value?.Truncate(17).ToUpper();
        }

        /// <summary>
        /// Backing text for the responsible individual's postal code.
        /// </summary>
        private string _Responsible_Zipcode_;
        /// <summary>
        /// Responsible individual's Zip code
        /// Required
        /// </summary>
        public string Responsible_Zipcode_
        {
            get => _Responsible_Zipcode_?.Truncate(15);
            // Limit 15 like the other postal-code fields, with no case change.
            set => _Responsible_Zipcode_ = value?.Truncate(15);
        }

        /// <summary>
        /// Backing text for the responsible individual's country, stored upper-cased.
        /// </summary>
        private string _Responsible_Country_code_;
        /// <summary>
        /// Responsible individual's Country
        /// required
        /// </summary>
        public string Responsible_Country_code_
        {
            get => _Responsible_Country_code_?.Truncate(100).ToUpper();
            // Limit 100, then upper-cased. This matches Employer_Country_code_ but is wider than
            // the 15 of Issuer_Country_code_.
            set => _Responsible_Country_code_ = value?.Truncate(100).ToUpper();
        }

        /// <summary>
        /// Responsible individual's Phone number
        /// </summary>
        private string _Responsible_Phone_;
        /// <summary>
        /// Applies Truncate(25) on both set and get, the same limit as Issuer_Telephone_ and
        /// Employer_Phone_, and makes no format check.
        /// </summary>
        public string Responsible_Phone_
        {
            get => _Responsible_Phone_?.Truncate(25);
            set => _Responsible_Phone_ = value?.Truncate(25);
        }

        /// <summary>
        /// Backing text for the responsible individual's email address.
        /// </summary>
        private string _Responsible_Email_;
        /// <summary>
        /// Responsible individual's Email address
        /// </summary>
        public string Responsible_Email_
        {
            get => _Responsible_Email_?.Truncate(250);
            // Limit 250 with no syntax check, as for the other two email properties.
            set => _Responsible_Email_ = value?.Truncate(250);
        }
        #endregion

        #region Other Payer Info
        /// <summary>
        /// Backing text for the origin-of-coverage entry, stored upper-cased.
        /// </summary>
        private string _Origin_health_cover_;
        /// <summary>
        /// Name of the entity that had primary legal responsibility for providing minimum essential coverage under the health plan of the issuer as of the last day of the most calendar month
        /// </summary>
        public string Origin_health_cover_
        {
            get => _Origin_health_cover_?.Truncate(60).ToUpper();
            // This is the only name-like field in the class that is upper-cased: a value such as
            // "state plan" is stored and read as "STATE PLAN". The limit of 60 is applied first
            // and ToUpper after it, and a null value skips both.
            set => _Origin_health_cover_ = value?.Truncate(60).ToUpper();
        }

        /// <summary>
        /// Backing text for the sponsoring employer's name.
        /// </summary>
        private string _Employer_Name_;
        /// <summary>
        /// Issuer's Business name of the Employer who sponsored 
        /// </summary>
        public string Employer_Name_
        {
            get => _Employer_Name_?.Truncate(250);
            // Limit 250 with no case change, unlike Origin_health_cover_ above.
            set => _Employer_Name_ = value?.Truncate(250);
        }
        /// <summary>
        /// Backing text for the sponsoring employer's EIN.
        /// </summary>
        private string _Employer_ID_EIN_;
        /// <summary>
        /// The IRS assigned Employer Identification Number for the employer who sponsored the applicable health coverage
        /// </summary>
        public string Employer_ID_EIN_
        {
            get => _Employer_ID_EIN_?.Truncate(11);
            // Uses the same limit of 11 as Issuer_EIN_. The two EINs are stored in separate fields
            // and emitted as separate ToFieldData entries.
            set => _Employer_ID_EIN_ = value?.Truncate(11);
        }
        /// <summary>
        /// Backing text for the employer's first street line.
        /// </summary>
        private string _Employer_Address_;
        /// <summary>
        /// Be sure to include street address
        /// </summary>
        public string Employer_Address_
        {
            get => _Employer_Address_?.Truncate(250);
            // Limit 250. The street-address note above is guidance only; nothing here checks the
            // content.
            set => _Employer_Address_ = value?.Truncate(250);
        }
        /// <summary>
        /// Backing text for the employer's second address line.
        /// </summary>
        private string _Employer_Address_2_;
        public string Employer_Address_2_
        {
            get => _Employer_Address_2_?.Truncate(250);
            // The second employer line is limited to 250 on its own, apart from Employer_Address_.
            set => _Employer_Address_2_ = value?.Truncate(250);
        }

        /// <summary>
        /// Backing text for the employer's city.
        /// </summary>
        private string _Employer_City_town_;
        /// <summary>
        /// The city, town, or post of the employer for the applicable health coverage
        /// </summary>
        public string Employer_City_town_
        {
            get => _Employer_City_town_?.Truncate(60);
            // Limit 60, with no case change.
            set => _Employer_City_town_ = value?.Truncate(60);
        }

        /// <summary>
        /// Backing text for the employer's state, stored upper-cased.
        /// </summary>
        private string _Employer_State_province_;
        /// <summary>
        /// The state or province of the employer for the applicable health coverage
        /// </summary>
        public string Employer_State_province_
        {
            get => _Employer_State_province_?.Truncate(25).ToUpper();
            // Limit 25 and upper-cased, the same treatment as Issuer_State_province_.
            set => _Employer_State_province_ = value?.Truncate(25).ToUpper();
        }
        /// <summary>
        /// Backing text for the employer's country, stored upper-cased.
        /// </summary>
        private string _Employer_Country_code_;
        /// <summary>
        /// The country code of the employer for the applicable health coverage
        /// </summary>
        public string Employer_Country_code_
        {
            get => _Employer_Country_code_?.Truncate(100).ToUpper();
            // Limit 100 and upper-cased, the same treatment as Responsible_Country_code_.
            set => _Employer_Country_code_ = value?.Truncate(100).ToUpper();
        }

        /// <summary>
        /// Backing text for the employer's postal code.
        /// </summary>
        private string _Employer_ZIP_code_;
        /// <summary>
        /// The zip or foreign postal code for the employer who sponsored the applicable health coverage
        /// </summary>
        public string Employer_ZIP_code_
        {
            get => _Employer_ZIP_code_?.Truncate(15);
            // Limit 15, with no case change.
            set => _Employer_ZIP_code_ = value?.Truncate(15);
        }

        /// <summary>
        /// Backing text for the employer's phone.
        /// </summary>
        private string _Employer_Phone_;
        /// <summary>
        /// The telephone number of the employer for the applicable health coverage
        /// </summary>
        public string Employer_Phone_
        {
            get => _Employer_Phone_?.Truncate(25);
            // Limit 25, with no format check.
            set => _Employer_Phone_ = value?.Truncate(25);
        }

        /// <summary>
        /// Backing text for the employer's email address.
        /// </summary>
        private string _Employer_Email_;
        /// <summary>
        /// The email address of the employer for the applicable health coverage
        /// </summary>
        public string Employer_Email_
        {
            get => _Employer_Email_?.Truncate(250);
            // Limit 250, with no syntax check.
            set => _Employer_Email_ = value?.Truncate(250);
        }
        #endregion

        #region Covered Individuals 


        /// <summary>
        /// Backing text for covered row 1's first name. Rows 1 to 5 each have the same text fields
        /// with the same limits: first name 20, middle initial 1, last name 20, SSN_TIN 11 and
        /// suffix 20.
        /// </summary>
        private string _Covered_FirstName1_;
        /// <summary>
        /// First Name of 1st Individual offered health insurance
        /// </summary>
        public string Covered_FirstName1_
        {
            get => _Covered_FirstName1_?.Truncate(20);
            // Covered first names are limited to 20, much narrower than the 250 used for the
            // responsible individual's First_name_.
            set => _Covered_FirstName1_ = value?.Truncate(20);
        }

        /// <summary>
        /// Backing text for covered row 1's middle initial.
        /// </summary>
        private string _Covered_MiddleInitial1_;
        /// <summary>
        /// Middle Initial of 1st Individual offered health insurance
        /// </summary>
        public string Covered_MiddleInitial1_
        {
            get => _Covered_MiddleInitial1_?.Truncate(1);
            // Limit 1, the smallest limit in the class; a full middle name given here still goes
            // through Truncate(1) on set and again on get. Null stays null.
            set => _Covered_MiddleInitial1_ = value?.Truncate(1);
        }

        /// <summary>
        /// Backing text for covered row 1's last name.
        /// </summary>
        private string _Covered_LastName1_;
        /// <summary>
        /// Last Name of 1st Individual offered health insurance 
        /// </summary>
        public string Covered_LastName1_
        {
            get => _Covered_LastName1_?.Truncate(20);
            // Limit 20, the same as the first name.
            set => _Covered_LastName1_ = value?.Truncate(20);
        }

        /// <summary>
        /// Backing text for covered row 1's taxpayer number.
        /// </summary>
        private string _Covered_SSN_TIN1_;
        /// <summary>
        /// Part of The social security number or other taxpayer identification number for the first covered individual .
        /// </summary>
        public string Covered_SSN_TIN1_
        {
            get => _Covered_SSN_TIN1_?.Truncate(11);
            // The limit of 11 is enough for a dashed nine-digit number (9 digits plus 2 dashes).
            // No digit check is made.
            set => _Covered_SSN_TIN1_ = value?.Truncate(11);
        }

        /// <summary>
        /// No limit or check applies to dates. Null means no date was entered, and ToFieldData
        /// passes the nullable value to a FieldDataDate entry unchanged.
        /// </summary>
        public DateTime? Covered_DOB1_
        { get; set; }
        /// <summary>
        /// Has three states: true, false, or null for not answered. Nothing here keeps it in step
        /// with Jan1_ to Dec1_, so true here with Jan1_ false is stored as given.
        /// </summary>
        public bool? Covered_all_12_months1_
        { get; set; }
        /// <summary>
        /// Jan1_ to Dec1_ are twelve independent nullable flags, one per calendar month, and each
        /// starts as null.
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
        /// <summary>
        /// The last monthly flag for row 1. ToFieldData reads all twelve months plus the
        /// all-12-months flag for this row.
        /// </summary>
        public bool? Dec1_
        { get; set; }

        /// <summary>
        /// Backing text for covered row 2's first name. Row 2 mirrors row 1 field for field and
        /// limit for limit.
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
            // Limit 1, as for every covered middle initial.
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
            // Limit 11, the same as every other taxpayer-number field in the class.
            set => _Covered_SSN_TIN2_ = value?.Truncate(11);
        }

        /// <summary>
        /// Covered row 2's birth date, nullable and unchecked.
        /// </summary>
        public DateTime? Covered_DOB2_
        { get; set; }
        /// <summary>
        /// Nullable yes/no for all twelve months of row 2, stored independently of Jan2_ to Dec2_.
        /// </summary>
        public bool? Covered_all_12_months2_
        { get; set; }
        /// <summary>
        /// Monthly flags for row 2. None of them is derived from Covered_all_12_months2_ or from
        /// another month.
        /// </summary>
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

        /// <summary>
        /// Backing text for covered row 3's first name, with the same limits as rows 1 and 2.
        /// </summary>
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
            // Limit 1 for row 3's middle initial; null skips Truncate.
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
            // Limit 11 for row 3's taxpayer number, with no digit check.
            set => _Covered_SSN_TIN3_ = value?.Truncate(11);
        }

        /// <summary>
        /// Covered row 3's birth date; null means none was entered.
        /// </summary>
        public DateTime? Covered_DOB3_
        { get; set; }
        /// <summary>
        /// Three-state all-12-months flag for row 3, not tied to its monthly flags.
        /// </summary>
        public bool? Covered_all_12_months3_
        { get; set; }
        /// <summary>
        /// Row 3's twelve monthly flags, January to December, each null until set.
        /// </summary>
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
        /// <summary>
        /// Backing text for covered row 4's first name, with the same limits as the rows before it.
        /// </summary>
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
            // Limit 1 for row 4's middle initial.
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
            // Limit 11 for row 4's taxpayer number.
            set => _Covered_SSN_TIN4_ = value?.Truncate(11);
        }

        /// <summary>
        /// Covered row 4's birth date, with no range check, so any DateTime value is accepted.
        /// </summary>
        public DateTime? Covered_DOB4_
        { get; set; }
        /// <summary>
        /// Three-state all-12-months flag for row 4.
        /// </summary>
        public bool? Covered_all_12_months4_
        { get; set; }
        /// <summary>
        /// Row 4's twelve monthly flags, each an independent nullable bool.
        /// </summary>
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
        /// <summary>
        /// Backing text for covered row 5's first name; row 5 is the last row whose name, number,
        /// date and month properties all follow in this listing.
        /// </summary>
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
            // Limit 1 for row 5's middle initial.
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
            // Limit 11 for row 5's taxpayer number.
            set => _Covered_SSN_TIN5_ = value?.Truncate(11);
        }

        /// <summary>
        /// Covered row 5's birth date, nullable and unchecked.
        /// </summary>
        public DateTime? Covered_DOB5_
        { get; set; }
        /// <summary>
        /// Three-state all-12-months flag for row 5.
        /// </summary>
        public bool? Covered_all_12_months5_
        { get; set; }
        /// <summary>
        /// Row 5's twelve monthly flags, January to December.
        /// </summary>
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
        /// <summary>
        /// The last monthly flag of row 5; the covered-person text data of rows 6 to 18 follows as
        /// plain backing fields.
        /// </summary>
        public bool? Dec5_
        { get; set; }

        /// <summary>
        /// Backing strings for covered rows 6 to 18, four per row in the same order as rows 1 to 5:
        /// first name, middle initial, last name and SSN_TIN. Thirteen rows give these 52 fields.
        /// </summary>
        private string _Covered_FirstName6_;
        private string _Covered_MiddleInitial6_;
        private string _Covered_LastName6_;
        private string _Covered_SSN_TIN6_;
        /// <summary>
        /// Row 7's four backing strings start here.
        /// </summary>
        private string _Covered_FirstName7_;
        private string _Covered_MiddleInitial7_;
        private string _Covered_LastName7_;
        private string _Covered_SSN_TIN7_;
        /// <summary>
        /// Row 8's four backing strings.
        /// </summary>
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
        /// <summary>
        /// Row 12's four backing strings.
        /// </summary>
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
        /// <summary>
        /// Row 18's four backing strings, the last covered row.
        /// </summary>
        private string _Covered_FirstName18_;
        private string _Covered_MiddleInitial18_;
        private string _Covered_LastName18_;
        private string _Covered_SSN_TIN18_;

        /// <summary>
        /// Backing text for row 1's suffix. Suffix fields for all 18 rows follow, and each uses the
        /// same limit of 20.
        /// </summary>
        private string _Covered_Suffix1_;
        /// <summary>
        /// Suffix of the name of the 1st covered individual
        /// </summary>
        public string Covered_Suffix1_
        {
            // Truncate(20) on read, so the limit also covers text in the field that did not come
            // through the setter.
            get => _Covered_Suffix1_?.Truncate(20);
            // Limit 20, narrower than the 25 used for the responsible individual's Suffix_; null
            // stays null.
            set => _Covered_Suffix1_ = value?.Truncate(20);
        }

        /// <summary>
        /// Backing text for row 2's suffix, limit 20.
        /// </summary>
        private string _Covered_Suffix2_;
        /// <summary>
        /// Suffix of the name of the 2nd covered individual
        /// </summary>
        public string Covered_Suffix2_
        {
            get => _Covered_Suffix2_?.Truncate(20);
            set => _Covered_Suffix2_ = value?.Truncate(20);
        }

        /// <summary>
        /// Backing text for row 3's suffix, limit 20.
        /// </summary>
        private string _Covered_Suffix3_;
        /// <summary>
        /// Suffix of the name of the 3rd covered individual
        /// </summary>
        public string Covered_Suffix3_
        {
            get => _Covered_Suffix3_?.Truncate(20);
            set => _Covered_Suffix3_ = value?.Truncate(20);
        }

        /// <summary>
        /// Backing text for row 4's suffix, limit 20.
        /// </summary>
        private string _Covered_Suffix4_;
        /// <summary>
        /// Suffix of the name of the 4th covered individual
        /// </summary>
        public string Covered_Suffix4_
        {
            get => _Covered_Suffix4_?.Truncate(20);
            set => _Covered_Suffix4_ = value?.Truncate(20);
        }

        /// <summary>
        /// Backing text for row 5's suffix, limit 20.
        /// </summary>
        private string _Covered_Suffix5_;
        /// <summary>
        /// Suffix of the name of the 5th covered individual
        /// </summary>
        public string Covered_Suffix5_
        {
            get => _Covered_Suffix5_?.Truncate(20);
            set => _Covered_Suffix5_ = value?.Truncate(20);
        }

        /// <summary>
        /// Backing text for row 6's suffix; ToFieldData emits it right after
        /// Covered_MiddleInitial6_.
        /// </summary>
        private string _Covered_Suffix6_;
        /// <summary>
        /// Suffix of the name of the 6th covered individual
        /// </summary>
        public string Covered_Suffix6_
        {
            get => _Covered_Suffix6_?.Truncate(20);
            set => _Covered_Suffix6_ = value?.Truncate(20);
        }

        /// <summary>
        /// Backing text for row 7's suffix. ToFieldData emits suffixes 7 to 18 together in one run.
        /// </summary>
        private string _Covered_Suffix7_;
        /// <summary>
        /// Suffix of the name of the 7th covered individual
        /// </summary>
        public string Covered_Suffix7_
        {
            get => _Covered_Suffix7_?.Truncate(20);
            set => _Covered_Suffix7_ = value?.Truncate(20);
        }

        private string _Covered_Suffix8_;
        /// <summary>
        /// Suffix of the name of the 8th covered individual
        /// </summary>
        public string Covered_Suffix8_
        {
            get => _Covered_Suffix8_?.Truncate(20);
            set => _Covered_Suffix8_ = value?.Truncate(20);
        }

        private string _Covered_Suffix9_;
        /// <summary>
        /// Suffix of the name of the 9th covered individual
        /// </summary>
        public string Covered_Suffix9_
        {
            get => _Covered_Suffix9_?.Truncate(20);
            set => _Covered_Suffix9_ = value?.Truncate(20);
        }

        private string _Covered_Suffix10_;
        /// <summary>
        /// Suffix of the name of the 10th covered individual
        /// </summary>
        public string Covered_Suffix10_
        {
            get => _Covered_Suffix10_?.Truncate(20);
            set => _Covered_Suffix10_ = value?.Truncate(20);
        }

        private string _Covered_Suffix11_;
        /// <summary>
        /// Suffix of the name of the 11th covered individual
        /// </summary>
        public string Covered_Suffix11_
        {
            get => _Covered_Suffix11_?.Truncate(20);
            set => _Covered_Suffix11_ = value?.Truncate(20);
        }

        private string _Covered_Suffix12_;
        /// <summary>
        /// Suffix of the name of the 12th covered individual
        /// </summary>
        public string Covered_Suffix12_
        {
            get => _Covered_Suffix12_?.Truncate(20);
            set => _Covered_Suffix12_ = value?.Truncate(20);
        }

        private string _Covered_Suffix13_;
        /// <summary>
        /// Suffix of the name of the 13th covered individual
        /// </summary>
        public string Covered_Suffix13_
        {
            get => _Covered_Suffix13_?.Truncate(20);
            set => _Covered_Suffix13_ = value?.Truncate(20);
        }

        private string _Covered_Suffix14_;
        /// <summary>
        /// Suffix of the name of the 14th covered individual
        /// </summary>
        public string Covered_Suffix14_
        {
            get => _Covered_Suffix14_?.Truncate(20);
            set => _Covered_Suffix14_ = value?.Truncate(20);
        }

        private string _Covered_Suffix15_;
        /// <summary>
        /// Suffix of the name of the 15th covered individual
        /// </summary>
        public string Covered_Suffix15_
        {
            get => _Covered_Suffix15_?.Truncate(20);
            set => _Covered_Suffix15_ = value?.Truncate(20);
        }

        private string _Covered_Suffix16_;
        /// <summary>
        /// Suffix of the name of the 16th covered individual
        /// </summary>
        public string Covered_Suffix16_
        {
            get => _Covered_Suffix16_?.Truncate(20);
            set => _Covered_Suffix16_ = value?.Truncate(20);
        }

        private string _Covered_Suffix17_;
        /// <summary>
        /// Suffix of the name of the 17th covered individual
        /// </summary>
        public string Covered_Suffix17_
        {
            get => _Covered_Suffix17_?.Truncate(20);
            set => _Covered_Suffix17_ = value?.Truncate(20);
        }

        /// <summary>
        /// Backing text for row 18's suffix, the last covered row.
        /// </summary>
        private string _Covered_Suffix18_;
        /// <summary>
        /// Suffix of the name of the 18th covered individual
        /// </summary>
        public string Covered_Suffix18_
        {
            get => _Covered_Suffix18_?.Truncate(20);
            // Limit 20 like every covered suffix. Covered_Suffix18_# is the last suffix entry
            // ToFieldData adds.
            set => _Covered_Suffix18_ = value?.Truncate(20);
        }

        #endregion

        /// <summary>
        /// One named value per printed field, in the interface's order; the print classes add the
        /// slot number where a name holds "#".
        /// </summary>
        public List<FireFormPDF.FieldData> ToFieldData()
        {
            // A new list is built on every call, so the caller owns the result. Each entry takes
            // the current value when it is added, so later property changes do not alter a list
            // that was already returned.
            var fields = new List<FireFormPDF.FieldData>();
            // Each entry's Name is the property name followed by "#", and its type follows the
            // property type: string gives FieldDataString, bool? gives FieldDataBool and DateTime?
            // gives FieldDataDate. Void_ is the first entry.
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Void_#", Value = Void_ });
            // Values are read through the getters, so this state comes out limited to 17 and
            // upper-cased; for example, "tx" becomes "TX".
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Responsible_State_province_#", Value = Responsible_State_province_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Employer_Name_#", Value = Employer_Name_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Employer_ID_EIN_#", Value = Employer_ID_EIN_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Employer_City_town_#", Value = Employer_City_town_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Employer_State_province_#", Value = Employer_State_province_ });
            // Issuer name, EIN, phone, street, city and state are added as six consecutive
            // entries, each already limited by its getter.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Issuer_Name_#", Value = Issuer_Name_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Issuer_EIN_#", Value = Issuer_EIN_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Issuer_Telephone_#", Value = Issuer_Telephone_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Issuer_Address_#", Value = Issuer_Address_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Issuer_City_town_#", Value = Issuer_City_town_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Issuer_State_province_#", Value = Issuer_State_province_ });
            // The first entries for covered row 1: its all-12-months flag, its birth date, and its
            // February and November flags. Its other months come later in the list.
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months1_#", Value = Covered_all_12_months1_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB1_#", Value = Covered_DOB1_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb1_#", Value = Feb1_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov1_#", Value = Nov1_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr2_#", Value = Apr2_ });
            // Rows are mixed in this stretch. Each entry's name carries its row number, so the
            // name, not the position, tells which person an entry belongs to.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN3_#", Value = Covered_SSN_TIN3_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN5_#", Value = Covered_SSN_TIN5_ });
            // Corrected_ is a nullable flag like Void_, added between the SSN entries.
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Corrected_#", Value = Corrected_ });
            // Row 1's middle initial, number and names, read through getters with limits of 1, 11,
            // 20 and 20.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial1_#", Value = Covered_MiddleInitial1_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN1_#", Value = Covered_SSN_TIN1_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName1_#", Value = Covered_FirstName1_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName1_#", Value = Covered_LastName1_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN2_#", Value = Covered_SSN_TIN2_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN4_#", Value = Covered_SSN_TIN4_ });
            // The number, birth date and all-12 entries for row 6 enter the list here, next to
            // those of rows 2 and 4.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN6_#", Value = Covered_SSN_TIN6_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB2_#", Value = Covered_DOB2_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB4_#", Value = Covered_DOB4_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB6_#", Value = Covered_DOB6_ });
            // The all-12-months flags for rows 2 to 6 are added as one run.
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months2_#", Value = Covered_all_12_months2_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months3_#", Value = Covered_all_12_months3_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months4_#", Value = Covered_all_12_months4_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months5_#", Value = Covered_all_12_months5_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months6_#", Value = Covered_all_12_months6_ });
            // The remaining ten monthly flags of row 1; February and November were added earlier.
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan1_#", Value = Jan1_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar1_#", Value = Mar1_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr1_#", Value = Apr1_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May1_#", Value = May1_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun1_#", Value = Jun1_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul1_#", Value = Jul1_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug1_#", Value = Aug1_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep1_#", Value = Sep1_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct1_#", Value = Oct1_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec1_#", Value = Dec1_ });
            // Row 2's months start with February and November, then January, March, May to October
            // and December. April was added earlier.
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb2_#", Value = Feb2_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov2_#", Value = Nov2_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan2_#", Value = Jan2_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar2_#", Value = Mar2_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May2_#", Value = May2_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun2_#", Value = Jun2_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul2_#", Value = Jul2_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug2_#", Value = Aug2_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep2_#", Value = Sep2_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct2_#", Value = Oct2_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec2_#", Value = Dec2_ });
            // Middle initials for rows 2 and 3, each passed through Truncate(1) on read.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial2_#", Value = Covered_MiddleInitial2_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial3_#", Value = Covered_MiddleInitial3_ });
            // Row 3's birth date and all twelve months, starting with March, April, February and
            // November.
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB3_#", Value = Covered_DOB3_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar3_#", Value = Mar3_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr3_#", Value = Apr3_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb3_#", Value = Feb3_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov3_#", Value = Nov3_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan3_#", Value = Jan3_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May3_#", Value = May3_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun3_#", Value = Jun3_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul3_#", Value = Jul3_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug3_#", Value = Aug3_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep3_#", Value = Sep3_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct3_#", Value = Oct3_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec3_#", Value = Dec3_ });
            // Row 4's middle initial and twelve months, in the same month sequence as row 3. Its
            // birth date and number were added earlier.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial4_#", Value = Covered_MiddleInitial4_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar4_#", Value = Mar4_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr4_#", Value = Apr4_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb4_#", Value = Feb4_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov4_#", Value = Nov4_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan4_#", Value = Jan4_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May4_#", Value = May4_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun4_#", Value = Jun4_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul4_#", Value = Jul4_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug4_#", Value = Aug4_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep4_#", Value = Sep4_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct4_#", Value = Oct4_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec4_#", Value = Dec4_ });
            // Row 5's middle initial, birth date and months, in that same month sequence.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial5_#", Value = Covered_MiddleInitial5_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB5_#", Value = Covered_DOB5_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar5_#", Value = Mar5_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr5_#", Value = Apr5_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb5_#", Value = Feb5_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov5_#", Value = Nov5_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan5_#", Value = Jan5_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May5_#", Value = May5_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun5_#", Value = Jun5_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul5_#", Value = Jul5_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug5_#", Value = Aug5_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep5_#", Value = Sep5_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct5_#", Value = Oct5_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec5_#", Value = Dec5_ });
            // Row 6's twelve months, in the sequence used for rows 3 to 5.
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar6_#", Value = Mar6_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr6_#", Value = Apr6_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb6_#", Value = Feb6_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov6_#", Value = Nov6_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan6_#", Value = Jan6_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May6_#", Value = May6_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun6_#", Value = Jun6_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul6_#", Value = Jul6_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug6_#", Value = Aug6_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep6_#", Value = Sep6_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct6_#", Value = Oct6_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec6_#", Value = Dec6_ });
            // First and last names for rows 2 to 6. For rows 4 and 5 the last name is added before
            // the first name.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName2_#", Value = Covered_FirstName2_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName2_#", Value = Covered_LastName2_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName3_#", Value = Covered_FirstName3_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName3_#", Value = Covered_LastName3_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName4_#", Value = Covered_LastName4_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName4_#", Value = Covered_FirstName4_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName5_#", Value = Covered_LastName5_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName5_#", Value = Covered_FirstName5_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName6_#", Value = Covered_FirstName6_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName6_#", Value = Covered_LastName6_ });
            // Suffixes 1 to 5 as one run, then row 6's middle initial and suffix.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix1_#", Value = Covered_Suffix1_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix2_#", Value = Covered_Suffix2_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix3_#", Value = Covered_Suffix3_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix4_#", Value = Covered_Suffix4_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix5_#", Value = Covered_Suffix5_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial6_#", Value = Covered_MiddleInitial6_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix6_#", Value = Covered_Suffix6_ });
            // The responsible individual's name parts, number and birth date. Through the getters,
            // the first name is limited to 250 and the middle and last names to 20.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "First_name_#", Value = First_name_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Middle_name_#", Value = Middle_name_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Last_name_#", Value = Last_name_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "SSN_TIN_#", Value = SSN_TIN_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Date_of_birth_#", Value = Date_of_birth_ });
            // Row 7's all-12 flag, followed by its twelve months in calendar order.
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months7_#", Value = Covered_all_12_months7_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan7_#", Value = Jan7_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb7_#", Value = Feb7_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar7_#", Value = Mar7_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr7_#", Value = Apr7_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May7_#", Value = May7_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun7_#", Value = Jun7_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul7_#", Value = Jul7_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug7_#", Value = Aug7_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep7_#", Value = Sep7_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct7_#", Value = Oct7_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov7_#", Value = Nov7_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec7_#", Value = Dec7_ });
            // From row 8 on, each row's run starts with its January flag, then the all-12-months
            // flag, then its other months.
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan8_#", Value = Jan8_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months8_#", Value = Covered_all_12_months8_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb8_#", Value = Feb8_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar8_#", Value = Mar8_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr8_#", Value = Apr8_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May8_#", Value = May8_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun8_#", Value = Jun8_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul8_#", Value = Jul8_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug8_#", Value = Aug8_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep8_#", Value = Sep8_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct8_#", Value = Oct8_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov8_#", Value = Nov8_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec8_#", Value = Dec8_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan9_#", Value = Jan9_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months9_#", Value = Covered_all_12_months9_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb9_#", Value = Feb9_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar9_#", Value = Mar9_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr9_#", Value = Apr9_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May9_#", Value = May9_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun9_#", Value = Jun9_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul9_#", Value = Jul9_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug9_#", Value = Aug9_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep9_#", Value = Sep9_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct9_#", Value = Oct9_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov9_#", Value = Nov9_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec9_#", Value = Dec9_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan10_#", Value = Jan10_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months10_#", Value = Covered_all_12_months10_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb10_#", Value = Feb10_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar10_#", Value = Mar10_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr10_#", Value = Apr10_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun10_#", Value = Jun10_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul10_#", Value = Jul10_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug10_#", Value = Aug10_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep10_#", Value = Sep10_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct10_#", Value = Oct10_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov10_#", Value = Nov10_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec10_#", Value = Dec10_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan11_#", Value = Jan11_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months11_#", Value = Covered_all_12_months11_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb11_#", Value = Feb11_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar11_#", Value = Mar11_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr11_#", Value = Apr11_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May10_#", Value = May10_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun11_#", Value = Jun11_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul11_#", Value = Jul11_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug11_#", Value = Aug11_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep11_#", Value = Sep11_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct11_#", Value = Oct11_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov11_#", Value = Nov11_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec11_#", Value = Dec11_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May11_#", Value = May11_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan12_#", Value = Jan12_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months12_#", Value = Covered_all_12_months12_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb12_#", Value = Feb12_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar12_#", Value = Mar12_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr12_#", Value = Apr12_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul12_#", Value = Jul12_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug12_#", Value = Aug12_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep12_#", Value = Sep12_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct12_#", Value = Oct12_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov12_#", Value = Nov12_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec12_#", Value = Dec12_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May12_#", Value = May12_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan13_#", Value = Jan13_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months13_#", Value = Covered_all_12_months13_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb13_#", Value = Feb13_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr13_#", Value = Apr13_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun12_#", Value = Jun12_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul13_#", Value = Jul13_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug13_#", Value = Aug13_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep13_#", Value = Sep13_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct13_#", Value = Oct13_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov13_#", Value = Nov13_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec13_#", Value = Dec13_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May13_#", Value = May13_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun13_#", Value = Jun13_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan14_#", Value = Jan14_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months14_#", Value = Covered_all_12_months14_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb14_#", Value = Feb14_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar13_#", Value = Mar13_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr14_#", Value = Apr14_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul14_#", Value = Jul14_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug14_#", Value = Aug14_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep14_#", Value = Sep14_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct14_#", Value = Oct14_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov14_#", Value = Nov14_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec14_#", Value = Dec14_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May14_#", Value = May14_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun14_#", Value = Jun14_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar14_#", Value = Mar14_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan15_#", Value = Jan15_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months15_#", Value = Covered_all_12_months15_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb15_#", Value = Feb15_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr15_#", Value = Apr15_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul15_#", Value = Jul15_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug15_#", Value = Aug15_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep15_#", Value = Sep15_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct15_#", Value = Oct15_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov15_#", Value = Nov15_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec15_#", Value = Dec15_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May15_#", Value = May15_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun15_#", Value = Jun15_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar15_#", Value = Mar15_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan16_#", Value = Jan16_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months16_#", Value = Covered_all_12_months16_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb16_#", Value = Feb16_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr16_#", Value = Apr16_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul16_#", Value = Jul16_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug16_#", Value = Aug16_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep16_#", Value = Sep16_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct16_#", Value = Oct16_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov16_#", Value = Nov16_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec16_#", Value = Dec16_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May16_#", Value = May16_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun16_#", Value = Jun16_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar16_#", Value = Mar16_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan17_#", Value = Jan17_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months17_#", Value = Covered_all_12_months17_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb17_#", Value = Feb17_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr17_#", Value = Apr17_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul17_#", Value = Jul17_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug17_#", Value = Aug17_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep17_#", Value = Sep17_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct17_#", Value = Oct17_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov17_#", Value = Nov17_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec17_#", Value = Dec17_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May17_#", Value = May17_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun17_#", Value = Jun17_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar17_#", Value = Mar17_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jan18_#", Value = Jan18_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Covered_all_12_months18_#", Value = Covered_all_12_months18_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Feb18_#", Value = Feb18_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Apr18_#", Value = Apr18_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jul18_#", Value = Jul18_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Aug18_#", Value = Aug18_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Sep18_#", Value = Sep18_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Oct18_#", Value = Oct18_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Nov18_#", Value = Nov18_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Dec18_#", Value = Dec18_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "May18_#", Value = May18_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Jun18_#", Value = Jun18_ });
            fields.Add(new FireFormPDF.FieldDataBool() { Name = "Mar18_#", Value = Mar18_ });
            // Number and birth-date pairs for rows 7 to 18. The order within a pair varies, but
            // each entry carries its own name.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN7_#", Value = Covered_SSN_TIN7_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB7_#", Value = Covered_DOB7_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB8_#", Value = Covered_DOB8_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN8_#", Value = Covered_SSN_TIN8_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB9_#", Value = Covered_DOB9_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN9_#", Value = Covered_SSN_TIN9_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN10_#", Value = Covered_SSN_TIN10_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB10_#", Value = Covered_DOB10_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB11_#", Value = Covered_DOB11_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN11_#", Value = Covered_SSN_TIN11_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB12_#", Value = Covered_DOB12_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN12_#", Value = Covered_SSN_TIN12_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN13_#", Value = Covered_SSN_TIN13_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB13_#", Value = Covered_DOB13_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN14_#", Value = Covered_SSN_TIN14_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB14_#", Value = Covered_DOB14_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN15_#", Value = Covered_SSN_TIN15_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB15_#", Value = Covered_DOB15_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB16_#", Value = Covered_DOB16_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN16_#", Value = Covered_SSN_TIN16_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB17_#", Value = Covered_DOB17_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN17_#", Value = Covered_SSN_TIN17_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_SSN_TIN18_#", Value = Covered_SSN_TIN18_ });
            fields.Add(new FireFormPDF.FieldDataDate() { Name = "Covered_DOB18_#", Value = Covered_DOB18_ });
            // Name parts for rows 7 to 18. Row 7 is added first-middle-last, and rows 8 to 18
            // last-middle-first.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName7_#", Value = Covered_FirstName7_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial7_#", Value = Covered_MiddleInitial7_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName7_#", Value = Covered_LastName7_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName8_#", Value = Covered_LastName8_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial8_#", Value = Covered_MiddleInitial8_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName8_#", Value = Covered_FirstName8_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName9_#", Value = Covered_LastName9_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial9_#", Value = Covered_MiddleInitial9_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName9_#", Value = Covered_FirstName9_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName10_#", Value = Covered_LastName10_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial10_#", Value = Covered_MiddleInitial10_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName10_#", Value = Covered_FirstName10_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName11_#", Value = Covered_LastName11_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial11_#", Value = Covered_MiddleInitial11_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName11_#", Value = Covered_FirstName11_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName12_#", Value = Covered_LastName12_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial12_#", Value = Covered_MiddleInitial12_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName12_#", Value = Covered_FirstName12_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName13_#", Value = Covered_LastName13_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial13_#", Value = Covered_MiddleInitial13_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName13_#", Value = Covered_FirstName13_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName14_#", Value = Covered_LastName14_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial14_#", Value = Covered_MiddleInitial14_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName14_#", Value = Covered_FirstName14_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName15_#", Value = Covered_LastName15_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial15_#", Value = Covered_MiddleInitial15_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName15_#", Value = Covered_FirstName15_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName16_#", Value = Covered_LastName16_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial16_#", Value = Covered_MiddleInitial16_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName16_#", Value = Covered_FirstName16_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName17_#", Value = Covered_LastName17_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial17_#", Value = Covered_MiddleInitial17_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName17_#", Value = Covered_FirstName17_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_LastName18_#", Value = Covered_LastName18_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_MiddleInitial18_#", Value = Covered_MiddleInitial18_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_FirstName18_#", Value = Covered_FirstName18_ });
            // Suffixes 7 to 18, each limited to 20 by its getter.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix7_#", Value = Covered_Suffix7_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix8_#", Value = Covered_Suffix8_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix9_#", Value = Covered_Suffix9_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix10_#", Value = Covered_Suffix10_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix11_#", Value = Covered_Suffix11_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix12_#", Value = Covered_Suffix12_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix13_#", Value = Covered_Suffix13_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix14_#", Value = Covered_Suffix14_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix15_#", Value = Covered_Suffix15_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix16_#", Value = Covered_Suffix16_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix17_#", Value = Covered_Suffix17_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Covered_Suffix18_#", Value = Covered_Suffix18_ });
            // Address, phone and email lines for the responsible individual and the employer, each
            // limited by its getter.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Responsible_Address_#", Value = Responsible_Address_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Employer_Address_#", Value = Employer_Address_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Responsible_Address_2_#", Value = Responsible_Address_2_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Responsible_Phone_#", Value = Responsible_Phone_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Responsible_Email_#", Value = Responsible_Email_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Employer_Address_2_#", Value = Employer_Address_2_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Employer_Phone_#", Value = Employer_Phone_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Employer_Email_#", Value = Employer_Email_ });
            // Three combined-text entries, read as their properties return them; this method
            // applies no limit of its own.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Issuer_City_state_country_zip_#", Value = Issuer_City_state_country_zip_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Responsible_city_state_country_zip_#", Value = Responsible_city_state_country_zip_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Responsible_First_Middle_Last_#", Value = Responsible_First_Middle_Last_ });
            // Suffix_ for the responsible individual, limited to 25 by its getter.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Suffix_#", Value = Suffix_ });
            // Postal and country codes for the employer, the responsible individual and the
            // issuer. The country values come back upper-cased from their getters.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Employer_ZIP_code_#", Value = Employer_ZIP_code_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Employer_Country_code_#", Value = Employer_Country_code_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Responsible_Zipcode_#", Value = Responsible_Zipcode_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Responsible_Country_code_#", Value = Responsible_Country_code_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Issuer_Zipcode_#", Value = Issuer_Zipcode_ });
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Issuer_Country_code_#", Value = Issuer_Country_code_ });
            // The responsible individual's city, limited to 60 by its getter.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Responsible_City_town_#", Value = Responsible_City_town_ });
            // Origin_health_cover_ is the last entry and is read upper-cased. With one Add per
            // line, the list ends up with 380 entries.
            fields.Add(new FireFormPDF.FieldDataString() { Name = "Origin_health_cover_#", Value = Origin_health_cover_ });
            // The list is returned even when every property is null. Each entry is still added,
            // holding a null value, so the entry count never depends on what was filled in.
            return fields;
        }



    }
}
