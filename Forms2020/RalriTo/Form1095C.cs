/*
 * Holds one 2020 "1095-C" record as a data object whose text properties keep fixed length limits.
 * Each wrapped text property passes its value through Truncate with one limit on set and again on
 * get, and some also uppercase it. The class attributes tie it to form year 2020, form type
 * "1095-C" and the operation class aliased as F2020_DBOps, so code that reads those attributes can
 * reach the record's operations from the type alone. No call order is required. StateFilingList
 * hands out a fresh list built from StateFiling rather than StateFiling itself.
 */
using System;
using DorbeVo;
using DorbeVo.Forms2020;
using F2020_DBOps = RalriTo.Forms2020._1095_C_DatabaseOperations;

// ReSharper disable InconsistentNaming
namespace RalriTo.Forms2020
{
    [FormYear( 2020 )]
    [FormType( "1095-C" )]
    [DataObject]
    [DataOperationClass( typeof( F2020_DBOps ) )]
    public partial class Form1095C : I_1095_C, IId, IFormValidation, IFireFormPayer, IFireFormRecipient
    {
        /// <summary>
        /// Each call builds a new List&lt;string&gt; from StateFiling, so a caller can add, remove
        /// or reorder entries without changing StateFiling. The strings themselves are shared,
        /// which is harmless because strings are immutable. If StateFiling is null, the List
        /// constructor throws ArgumentNullException.
        /// </summary>
        public System.Collections.Generic.List<string> StateFilingList()
        {
            return new System.Collections.Generic.List<string>(StateFiling);
        }

        /// <summary>
        /// Plain auto-property with no limit or transform; as a long it reads 0 until assigned.
        /// </summary>
        public long Id { get; set; }
                   /// <summary>
                   /// Backing field for Employer_EIN_. Like every backing field in this class it
                   /// has no initializer, so its property reads null until something is set.
                   /// </summary>
                   string _Employer_EIN_;
               /// <summary>
               /// The limit of 11 applies on both set and get, so a value placed in the backing
               /// field by other code in the class is still read back through the same limit. Null
               /// stays null because ?. skips Truncate.
               /// </summary>
               public string Employer_EIN_
        {
            get => _Employer_EIN_?.Truncate(11);
            set => _Employer_EIN_ = value?.Truncate(11);
        }

                   string _ALE_Name;
               /// <summary>
               /// Name and street text properties here share a limit of 250, while city properties
               /// use 60, ZIP properties 15 and country properties 100.
               /// </summary>
               public string ALE_Name
        {
            get => _ALE_Name?.Truncate(250);
            set => _ALE_Name = value?.Truncate(250);
        }

                   string _ALE_Street_Addresses;
               public string ALE_Street_Addresses
        {
            get => _ALE_Street_Addresses?.Truncate(250);
            set => _ALE_Street_Addresses = value?.Truncate(250);
        }

                   string _Employers_address_2;
               public string Employers_address_2
        {
            get => _Employers_address_2?.Truncate(250);
            set => _Employers_address_2 = value?.Truncate(250);
        }

                   string _ALE_City_Town_;
               public string ALE_City_Town_
        {
            get => _ALE_City_Town_?.Truncate(60);
            set => _ALE_City_Town_ = value?.Truncate(60);
        }

                   string _ALE_State_province_;
               public string ALE_State_province_
        {
            // Truncate runs before ToUpper, so the limit of 25 is applied to the text as given,
            // and ToUpper follows the current culture. Setting "ca" stores "CA". A null value
            // skips both calls, because ?. short-circuits the whole chain.
            get => _ALE_State_province_?.Truncate(25).ToUpper();
            set => _ALE_State_province_ = value?.Truncate(25).ToUpper();
        }

                   string _ALE_ZIP_Foreign_;
               public string ALE_ZIP_Foreign_
        {
            get => _ALE_ZIP_Foreign_?.Truncate(15);
            set => _ALE_ZIP_Foreign_ = value?.Truncate(15);
        }

                   string _ALE_Country_;
               public string ALE_Country_
        {
            // Unlike Employee_Country_, no ToUpper is applied here, so the employer's country
            // keeps whatever casing was set.
            get => _ALE_Country_?.Truncate(100);
            set => _ALE_Country_ = value?.Truncate(100);
        }

                   string _Employer_Tel_number_;
               public string Employer_Tel_number_
        {
            // Telephone text has no format check; spaces, dashes and parentheses all count toward
            // the 25.
            get => _Employer_Tel_number_?.Truncate(25);
            set => _Employer_Tel_number_ = value?.Truncate(25);
        }

                   string _Payer_email_;
               public string Payer_email_
        {
            // No format check is made on the address; only the 250 limit applies.
            get => _Payer_email_?.Truncate(250);
            set => _Payer_email_ = value?.Truncate(250);
        }

                   string _Employee_SSN_;
               public string Employee_SSN_
        {
            // The value is text with no format check, and its limit of 11 matches Employer_EIN_.
            // Dashes count toward the limit: "123-45-6789" is exactly 11 characters, while the
            // same digits with extra spaces would be cut.
            get => _Employee_SSN_?.Truncate(11);
            set => _Employee_SSN_ = value?.Truncate(11);
        }

                   string _Employee_First_name_;
               public string Employee_First_name_
        {
            get => _Employee_First_name_?.Truncate(250);
            set => _Employee_First_name_ = value?.Truncate(250);
        }

                   string _Employee_Middle_name_;
               public string Employee_Middle_name_
        {
            get => _Employee_Middle_name_?.Truncate(250);
            set => _Employee_Middle_name_ = value?.Truncate(250);
        }

                   string _Employee_Last_name_;
               public string Employee_Last_name_
        {
            get => _Employee_Last_name_?.Truncate(250);
            set => _Employee_Last_name_ = value?.Truncate(250);
        }

                   string _Employees_suffix_;
               public string Employees_suffix_
        {
            get => _Employees_suffix_?.Truncate(25);
            set => _Employees_suffix_ = value?.Truncate(25);
        }

                   string _Employee_Street_Addresses;
               public string Employee_Street_Addresses
        {
            get => _Employee_Street_Addresses?.Truncate(250);
            set => _Employee_Street_Addresses = value?.Truncate(250);
        }

                   string _Emploee_Street_Address2;
               public string Emploee_Street_Address2
        {
            get => _Emploee_Street_Address2?.Truncate(250);
            set => _Emploee_Street_Address2 = value?.Truncate(250);
        }

                   string _Employee_City_town_;
               public string Employee_City_town_
        {
            get => _Employee_City_town_?.Truncate(60);
            set => _Employee_City_town_ = value?.Truncate(60);
        }

                   string _Employee_State_Province_;
               public string Employee_State_Province_
        {
            // Same order as ALE_State_province_: limit 25 first, then uppercase.
            get => _Employee_State_Province_?.Truncate(25).ToUpper();
            set => _Employee_State_Province_ = value?.Truncate(25).ToUpper();
        }

                   string _Employee_ZIP_Foreign_Code_;
               public string Employee_ZIP_Foreign_Code_
        {
            get => _Employee_ZIP_Foreign_Code_?.Truncate(15);
            set => _Employee_ZIP_Foreign_Code_ = value?.Truncate(15);
        }

                   string _Employee_Country_;
               public string Employee_Country_
        {
            // The value is uppercased after the limit of 100, so "usa" is stored as "USA". This
            // differs from ALE_Country_, which keeps casing.
            get => _Employee_Country_?.Truncate(100).ToUpper();
            set => _Employee_Country_ = value?.Truncate(100).ToUpper();
        }

                   string _Recipient_phone_;
               public string Recipient_phone_
        {
            // Limit is 30 here, wider than the 25 on Employer_Tel_number_.
            get => _Recipient_phone_?.Truncate(30);
            set => _Recipient_phone_ = value?.Truncate(30);
        }

                   string _Recipient_email_;
               public string Recipient_email_
        {
            get => _Recipient_email_?.Truncate(250);
            set => _Recipient_email_ = value?.Truncate(250);
        }

                   string _Employee__Age_Jan_First_;
               /// <summary>
               /// Age is kept as text limited to 3 characters rather than as a number. No parsing
               /// or range check happens here, so "abc" would be stored as given.
               /// </summary>
               public string Employee__Age_Jan_First_
        {
            get => _Employee__Age_Jan_First_?.Truncate(3);
            set => _Employee__Age_Jan_First_ = value?.Truncate(3);
        }

        /// <summary>
        /// Unlike the text properties around it, this auto-property applies no limit or uppercase,
        /// and whatever is set is returned unchanged.
        /// </summary>
        public string Plan_start_month_fmt_ { get; set; }

                   string __12months_Offer_Coverage_;
               /// <summary>
               /// The field's double underscore comes from prefixing _ to a property name that
               /// already starts with _. The rule is limit 25, then uppercase, and each monthly
               /// coverage property below repeats it, so "1a" is stored as "1A".
               /// </summary>
               public string _12months_Offer_Coverage_
        {
            get => __12months_Offer_Coverage_?.Truncate(25).ToUpper();
                set => __12months_Offer_Coverage_ = value?.Truncate(25).ToUpper();
        }


                   string _Jan_Coverage_;
               /// <summary>
               /// The twelve monthly coverage properties, Jan through Dec, each apply the same
               /// limit 25 and uppercase, independently of _12months_Offer_Coverage_. Nothing here
               /// fills months from that value or checks that they agree.
               /// </summary>
               public string Jan_Coverage_
        {
            get => _Jan_Coverage_?.Truncate(25).ToUpper();
                set => _Jan_Coverage_ = value?.Truncate(25).ToUpper();
        }



                   string _Feb_Coverage_;
               public string Feb_Coverage_
        {
            get => _Feb_Coverage_?.Truncate(25).ToUpper();
                set => _Feb_Coverage_ = value?.Truncate(25).ToUpper();
        }

                   string _Mar_Coverage_;
               public string Mar_Coverage_
        {
            get => _Mar_Coverage_?.Truncate(25).ToUpper();
                set => _Mar_Coverage_ = value?.Truncate(25).ToUpper();
        }

                   string _Apr_Coverage_;
               public string Apr_Coverage_
        {
            get => _Apr_Coverage_?.Truncate(25).ToUpper();
                set => _Apr_Coverage_ = value?.Truncate(25).ToUpper();
        }

                   string _May_Coverage_;
               public string May_Coverage_
        {
            get => _May_Coverage_?.Truncate(25).ToUpper();
                set => _May_Coverage_ = value?.Truncate(25).ToUpper();
        }

                   string _Jun_Coverage_;
               public string Jun_Coverage_
        {
            get => _Jun_Coverage_?.Truncate(25).ToUpper();
                set => _Jun_Coverage_ = value?.Truncate(25).ToUpper();
        }

                   string _Jul_Coverage_;
               public string Jul_Coverage_
        {
            get => _Jul_Coverage_?.Truncate(25).ToUpper();
                set => _Jul_Coverage_ = value?.Truncate(25).ToUpper();
        }

                   string _Aug_Coverage_;
               public string Aug_Coverage_
        {
            get => _Aug_Coverage_?.Truncate(25).ToUpper();
                set => _Aug_Coverage_ = value?.Truncate(25).ToUpper();
        }

                   /// <summary>
                   /// Month labels differ across groups: Sept here and in the contribution and
                   /// Section_4980H_ groups, but Zip_code_sept_ and Zip_code_january_ in the ZIP
                   /// group. Any code that builds member names from a month label must use each
                   /// group's own spelling.
                   /// </summary>
                   string _Sept_Coverage_;
               public string Sept_Coverage_
        {
            get => _Sept_Coverage_?.Truncate(25).ToUpper();
                set => _Sept_Coverage_ = value?.Truncate(25).ToUpper();
        }

                   string _Oct_Coverage_;
               public string Oct_Coverage_
        {
            get => _Oct_Coverage_?.Truncate(25).ToUpper();
            set => _Oct_Coverage_ = value?.Truncate(25).ToUpper();
        }

                   string _Nov_Coverage_;
               public string Nov_Coverage_
        {
            get => _Nov_Coverage_?.Truncate(25).ToUpper();
                set => _Nov_Coverage_ = value?.Truncate(25).ToUpper();
        }

                   string _Dec_Coverage_;
               public string Dec_Coverage_
        {
            get => _Dec_Coverage_?.Truncate(25).ToUpper();
                set => _Dec_Coverage_ = value?.Truncate(25).ToUpper();
        }


        /// <summary>
        /// Amounts are nullable decimals with no limit or rounding. Null, not 0, marks an unset
        /// amount, and any precision given is kept.
        /// </summary>
        public System.Nullable<decimal> Employee_Contr_12Months_ { get; set; }

        /// <summary>
        /// One amount per month, Jan through Dec, sits beside the 12Months figure above; no
        /// property here adds them up or compares them.
        /// </summary>
        public System.Nullable<decimal> Employee_Contr_Jan_ { get; set; }
        public System.Nullable<decimal> Employee_Contr_Feb_ { get; set; }
        public System.Nullable<decimal> Employee_Contr_Mar_ { get; set; }
        public System.Nullable<decimal> Employee_Contr_Apr_ { get; set; }
        public System.Nullable<decimal> Employee_Contr_May_ { get; set; }
        public System.Nullable<decimal> Employee_Contr_Jun_ { get; set; }
        public System.Nullable<decimal> Employee_Contr_Jul_ { get; set; }
        public System.Nullable<decimal> Employee_Contr_Aug_ { get; set; }
        public System.Nullable<decimal> Employee_Contr_Sept_ { get; set; }
        public System.Nullable<decimal> Employee_Contr_Oct_ { get; set; }
        public System.Nullable<decimal> Employee_Contr_Nov_ { get; set; }
        public System.Nullable<decimal> Employee_Contr_Dec_ { get; set; }


                   string _Safe_Habor_Other_Relieve_;
               /// <summary>
               /// The limit is 25 with no ToUpper, unlike the coverage codes, so the casing of
               /// these codes is kept as given.
               /// </summary>
               public string Safe_Habor_Other_Relieve_
        {
            get => _Safe_Habor_Other_Relieve_?.Truncate(25);
            set => _Safe_Habor_Other_Relieve_ = value?.Truncate(25);
        }

                   string _Section_4980H_Jan_;
               /// <summary>
               /// First of twelve monthly Section_4980H_ properties, Jan through Dec. Each applies
               /// only the limit of 25 and does not uppercase.
               /// </summary>
               public string Section_4980H_Jan_
        {
            get => _Section_4980H_Jan_?.Truncate(25);
            set => _Section_4980H_Jan_ = value?.Truncate(25);
        }

                   string _Section_4980H_Feb_;
               public string Section_4980H_Feb_
        {
            get => _Section_4980H_Feb_?.Truncate(25);
            set => _Section_4980H_Feb_ = value?.Truncate(25);
        }

                   string _Section_4980H_Mar_;
               public string Section_4980H_Mar_
        {
            get => _Section_4980H_Mar_?.Truncate(25);
            set => _Section_4980H_Mar_ = value?.Truncate(25);
        }

                   string _Section_4980H_Apr_;
               public string Section_4980H_Apr_
        {
            get => _Section_4980H_Apr_?.Truncate(25);
            set => _Section_4980H_Apr_ = value?.Truncate(25);
        }

                   string _Section_4980H_May_;
               public string Section_4980H_May_
        {
            get => _Section_4980H_May_?.Truncate(25);
            set => _Section_4980H_May_ = value?.Truncate(25);
        }

                   string _Section_4980H_Jun_;
               public string Section_4980H_Jun_
        {
            get => _Section_4980H_Jun_?.Truncate(25);
            set => _Section_4980H_Jun_ = value?.Truncate(25);
        }

                   string _Section_4980H_Jul_;
               public string Section_4980H_Jul_
        {
            get => _Section_4980H_Jul_?.Truncate(25);
            set => _Section_4980H_Jul_ = value?.Truncate(25);
        }

                   string _Section_4980H_Aug_;
               public string Section_4980H_Aug_
        {
            get => _Section_4980H_Aug_?.Truncate(25);
            set => _Section_4980H_Aug_ = value?.Truncate(25);
        }

                   string _Section_4980H_Sept_;
               public string Section_4980H_Sept_
        {
            get => _Section_4980H_Sept_?.Truncate(25);
            set => _Section_4980H_Sept_ = value?.Truncate(25);
        }

                   string _Section_4980H_Oct_;
               public string Section_4980H_Oct_
        {
            get => _Section_4980H_Oct_?.Truncate(25);
            set => _Section_4980H_Oct_ = value?.Truncate(25);
        }

                   string _Section_4980H_Nov_;
               public string Section_4980H_Nov_
        {
            get => _Section_4980H_Nov_?.Truncate(25);
            set => _Section_4980H_Nov_ = value?.Truncate(25);
        }

                   string _Section_4980H_Dec_;
               public string Section_4980H_Dec_
        {
            get => _Section_4980H_Dec_?.Truncate(25);
            set => _Section_4980H_Dec_ = value?.Truncate(25);
        }

                   string _ZIP_code_;
               /// <summary>
               /// ZIP values are text limited to 15, matching ALE_ZIP_Foreign_ and
               /// Employee_ZIP_Foreign_Code_. Leading zeros are kept, so "02101" stays "02101".
               /// </summary>
               public string ZIP_code_
        {
            get => _ZIP_code_?.Truncate(15);
            set => _ZIP_code_ = value?.Truncate( 15 );
        }


                   string _Zip_code_january_;
               /// <summary>
               /// Each monthly ZIP property applies the same limit of 15 and no uppercase, with the
               /// month spelled out in lowercase in its name.
               /// </summary>
               public string Zip_code_january_
        {
            get => _Zip_code_january_?.Truncate( 15 );
            set => _Zip_code_january_ = value?.Truncate( 15 );
        }


                   string _Zip_code_february_;
               public string Zip_code_february_
        {
            get => _Zip_code_february_?.Truncate( 15 );
            set => _Zip_code_february_ = value?.Truncate( 15 );
        }


                   string _Zip_code_march_;
               public string Zip_code_march_
        {
            get => _Zip_code_march_?.Truncate( 15 );
            set => _Zip_code_march_ = value?.Truncate( 15 );
        }


                   string _Zip_code_april_;
               public string Zip_code_april_
        {
            get => _Zip_code_april_?.Truncate( 15 );
            set => _Zip_code_april_ = value?.Truncate( 15 );
        }


                   string _Zip_code_may_;
               public string Zip_code_may_
        {
            get => _Zip_code_may_?.Truncate( 15 );
            set => _Zip_code_may_ = value?.Truncate( 15 );
        }


                   string _Zip_code_june_;
               public string Zip_code_june_
        {
            get => _Zip_code_june_?.Truncate( 15 );
            set => _Zip_code_june_ = value?.Truncate( 15 );
        }


                   string _Zip_code_july_;
               public string Zip_code_july_
        {
            get => _Zip_code_july_?.Truncate( 15 );
            set => _Zip_code_july_ = value?.Truncate( 15 );
        }


                   string _Zip_code_aug_;
               public string Zip_code_aug_
        {
            get => _Zip_code_aug_?.Truncate( 15 );
            set => _Zip_code_aug_ = value?.Truncate( 15 );
        }


                   string _Zip_code_sept_;
               public string Zip_code_sept_
        {
            get => _Zip_code_sept_?.Truncate( 15 );
            set => _Zip_code_sept_ = value?.Truncate( 15 );
        }


                   string _Zip_code_oct_;
               public string Zip_code_oct_
        {
            get => _Zip_code_oct_?.Truncate( 15 );
            set => _Zip_code_oct_ = value?.Truncate( 15 );
        }


                   string _Zip_code_nov_;

                   string _Zip_code_dec_;


        // ===========================================================================================
        // Covered individuals
        // -------------------------------------------------------------------------------------------

                   string _Covered_FirstName1_;
                   /// <summary>
                   /// Each covered individual takes four consecutive fields in the same order:
                   /// first name, middle initial, last name, then SSN/TIN. The number in the names
                   /// identifies the person, from 1 through 13.
                   /// </summary>
                   string _Covered_MiddleInitial1_;
                   string _Covered_LastName1_;
                   string _Covered_SSN_TIN1_;
                   string _Covered_FirstName2_;
                   string _Covered_MiddleInitial2_;
                   string _Covered_LastName2_;
                   string _Covered_SSN_TIN2_;
                   string _Covered_FirstName3_;
                   string _Covered_MiddleInitial3_;
                   string _Covered_LastName3_;
                   string _Covered_SSN_TIN3_;
                   string _Covered_FirstName4_;
                   string _Covered_MiddleInitial4_;
                   string _Covered_LastName4_;
                   string _Covered_SSN_TIN4_;
                   string _Covered_FirstName5_;
                   string _Covered_MiddleInitial5_;
                   string _Covered_LastName5_;
                   string _Covered_SSN_TIN5_;
                   string _Covered_FirstName6_;
                   string _Covered_MiddleInitial6_;
                   string _Covered_LastName6_;
                   string _Covered_SSN_TIN6_;
                   string _Covered_FirstName7_;
                   string _Covered_MiddleInitial7_;
                   string _Covered_LastName7_;
                   string _Covered_SSN_TIN7_;
                   string _Covered_FirstName8_;
                   string _Covered_MiddleInitial8_;
                   string _Covered_LastName8_;
                   string _Covered_SSN_TIN8_;
                   string _Covered_FirstName9_;
                   string _Covered_MiddleInitial9_;
                   string _Covered_LastName9_;
                   string _Covered_SSN_TIN9_;
                   string _Covered_FirstName10_;
                   string _Covered_MiddleInitial10_;
                   string _Covered_LastName10_;
                   string _Covered_SSN_TIN10_;
                   string _Covered_FirstName11_;
                   string _Covered_MiddleInitial11_;
                   string _Covered_LastName11_;
                   string _Covered_SSN_TIN11_;
                   string _Covered_FirstName12_;
                   string _Covered_MiddleInitial12_;
                   string _Covered_LastName12_;
                   string _Covered_SSN_TIN12_;
                   /// <summary>
                   /// The thirteenth block is the last, so this class holds fields for at most 13
                   /// covered individuals.
                   /// </summary>
                   string _Covered_FirstName13_;
                   string _Covered_MiddleInitial13_;
                   string _Covered_LastName13_;
                   string _Covered_SSN_TIN13_;
    }
}
