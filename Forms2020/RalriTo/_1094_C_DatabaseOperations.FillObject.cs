/*
 * Copies one DataRow into an IForm1094C object through FillObjectFromDataRow. The method first
 * gets the column names that GetTableParameterColumnNames returns for "Forms2020" and "1094-C_tbl"
 * and puts them in a set. It then assigns each property only when its column name is in that set,
 * so properties whose columns are absent keep whatever value the object already held. Id is the
 * one value read without that check. The employer identifier and each other-member identifier can
 * fall back to a companion column ending in "_enc", whose value goes through the _decrypt callback
 * when the plain column is blank. Values arrive through DataRow.Field<T>, so database nulls become
 * null strings or null nullable values.
 */
using DorbeVo;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Linq;

namespace RalriTo.Forms2020
{
    public partial class _1094_C_DatabaseOperations : IDatabaseOperations
    {
        #region data fill;
        /// <summary>
        /// Fills dataObject from row one field at a time. It only assigns and never clears, so a
        /// property whose column is missing from the set keeps its earlier value; the caller should
        /// pass either a fresh object or one it has deliberately prefilled. Every gated column is
        /// read by name, so the row's table must contain each name in the list. DataRow.Field
        /// throws ArgumentException for a name the table lacks. It throws InvalidCastException when
        /// the stored type differs from the requested one, for example an Int64 read as
        /// Nullable&lt;int&gt;. Nothing is caught here, so either exception leaves dataObject
        /// partly filled.
        /// </summary>
        private void FillObjectFromDataRow(DataRow row, DorbeVo.Forms2020.IForm1094C dataObject)
        {
            // The column list is fetched again on every call, which means once per row filled. It
            // alone decides which properties are read, because the row's own Columns collection is
            // never consulted. A name missing from the list means its property is skipped even
            // when the row carries that column.
            List<string> columns = GetTableParameterColumnNames("Forms2020", "1094-C_tbl");
            // The set uses the default string comparer, which is ordinal and case-sensitive. A
            // listed name such as "ale_name_" would therefore not match the check for "ALE_Name_",
            // and that property would be skipped. An empty list leaves only Id to be set.
            HashSet<string> columnSet = new HashSet<string>();
            foreach (string s in columns)
            {
                // HashSet.Add returns false for a repeated name and that result is ignored, so
                // duplicates in the list collapse into one entry without error.
                columnSet.Add(s);
            }
            // Id is read outside the set check, with a direct unboxing cast instead of Field<T>.
            // The row must therefore have an Id column holding a non-null 64-bit integer. A DBNull
            // or an Int32 value makes the cast throw InvalidCastException, and a missing column
            // throws ArgumentException. Because this read runs first, a failure here leaves every
            // other property untouched.
            dataObject.Id = (Int64)row["Id"];

            #region Part 1-3;
            // First of the dual-source identifiers; the same three-way choice repeats for every
            // Other_EIN_ column below. The plain column is checked in the set, but its "_enc"
            // companion is not. When _decrypt is set and the plain value is blank, the companion
            // column must therefore exist in the row.
            if (columnSet.Contains("Employer_identification_number_"))
            {
                // With no _decrypt callback the plain column is taken as it is, blank or not. With
                // a callback, the plain value wins whenever it has any non-whitespace text.
                if (_decrypt != null)
                {
                    // IsNullOrWhiteSpace treats DBNull (read as null), an empty string and a
                    // string of spaces alike as blank. Example: a plain value of "  " with
                    // _decrypt set fails this test. The else branch then runs, and the stored
                    // value comes from the companion column instead of the spaces.
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Employer_identification_number_")))
                    {
                        dataObject.Employer_identification_number_ = row.Field<string>("Employer_identification_number_");
                    }
                    else
                    {
                        // The companion name is the plain name plus "_enc", which gives a double
                        // underscore because the plain name already ends in one. Its cell is read
                        // as a string, null for DBNull, and passed to _decrypt unchanged. Whatever
                        // _decrypt returns is stored, and any exception it throws escapes this
                        // method.
                        dataObject.Employer_identification_number_ = _decrypt(row.Field<string>("Employer_identification_number__enc"));
                    }
                }
                else
                {
                    // Without a callback, a blank or null plain value is stored as it is. The
                    // companion column is never read on this path, so it need not exist.
                    dataObject.Employer_identification_number_ = row.Field<string>("Employer_identification_number_");
                }
            }
            // From here to the end of this region each property is a straight copy: a name in the
            // set means the column is read, a missing name means the property is left alone.
            // String columns yield null for DBNull, so a present but empty cell overwrites any
            // earlier value with null.
            if (columnSet.Contains("ALE_Name_"))
            {
                // The name is copied as text with no trimming or length check, so surrounding
                // spaces stored in the database reach the object unchanged.
                dataObject.ALE_Name_ = row.Field<string>("ALE_Name_");
            }
            if (columnSet.Contains("ALE_Address_"))
            {
                dataObject.ALE_Address_ = row.Field<string>("ALE_Address_");
            }
            // The gate string and the Field argument are separate literals, so a column rename
            // must change both together. Each must match the list exactly, including this name,
            // which has no trailing underscore.
            if (columnSet.Contains("ALE_Address_2"))
            {
                dataObject.ALE_Address_2 = row.Field<string>("ALE_Address_2");
            }
            if (columnSet.Contains("ALE_City_"))
            {
                dataObject.ALE_City_ = row.Field<string>("ALE_City_");
            }
            // The state column carries no ALE_ prefix, unlike its neighbours. Matching is exact,
            // so this literal must stay as the column list spells it.
            if (columnSet.Contains("State_province_"))
            {
                dataObject.State_province_ = row.Field<string>("State_province_");
            }
            // The ZIP code is read as a string, so a stored value such as "02134" keeps its
            // leading zero.
            if (columnSet.Contains("ALE_zipcode_"))
            {
                dataObject.ALE_zipcode_ = row.Field<string>("ALE_zipcode_");
            }
            if (columnSet.Contains("ALE_Country_"))
            {
                dataObject.ALE_Country_ = row.Field<string>("ALE_Country_");
            }
            // Phone and email values are copied without any format check or normalising.
            if (columnSet.Contains("ALE_Phone_Number_"))
            {
                dataObject.ALE_Phone_Number_ = row.Field<string>("ALE_Phone_Number_");
            }
            if (columnSet.Contains("ALE_Email_"))
            {
                dataObject.ALE_Email_ = row.Field<string>("ALE_Email_");
            }
            // The contact name parts are copied one by one with no joining or trimming. A DBNull
            // cell leaves its property null, not empty.
            if (columnSet.Contains("Contact_Name_First_Name_"))
            {
                dataObject.Contact_Name_First_Name_ = row.Field<string>("Contact_Name_First_Name_");
            }
            if (columnSet.Contains("Contact_Middle_Initial_"))
            {
                dataObject.Contact_Middle_Initial_ = row.Field<string>("Contact_Middle_Initial_");
            }
            if (columnSet.Contains("Contact_Last_Name_"))
            {
                dataObject.Contact_Last_Name_ = row.Field<string>("Contact_Last_Name_");
            }
            if (columnSet.Contains("Contact_Suffix_"))
            {
                dataObject.Contact_Suffix_ = row.Field<string>("Contact_Suffix_");
            }
            if (columnSet.Contains("Contact_telephone_number_"))
            {
                dataObject.Contact_telephone_number_ = row.Field<string>("Contact_telephone_number_");
            }
            // The Designated_ and Govt_Entity_ columns form a second name-and-address block, read
            // the same way as the employer block above.
            if (columnSet.Contains("Designated_Name_"))
            {
                dataObject.Designated_Name_ = row.Field<string>("Designated_Name_");
            }
            // Designated_EIN_ is read as a plain string only. Unlike the employer and other-member
            // identifier columns, it has no "_enc" fallback and never goes through _decrypt.
            if (columnSet.Contains("Designated_EIN_"))
            {
                dataObject.Designated_EIN_ = row.Field<string>("Designated_EIN_");
            }
            if (columnSet.Contains("Designated_Address_"))
            {
                dataObject.Designated_Address_ = row.Field<string>("Designated_Address_");
            }
            if (columnSet.Contains("Designated_Govt_Entity_City_Town_"))
            {
                // The city, state and country columns of this block each map to a property with
                // the same name as the column.
                dataObject.Designated_Govt_Entity_City_Town_ = row.Field<string>("Designated_Govt_Entity_City_Town_");
            }
            if (columnSet.Contains("Designated_Govt_Entity_State_Province_"))
            {
                dataObject.Designated_Govt_Entity_State_Province_ = row.Field<string>("Designated_Govt_Entity_State_Province_");
            }
            if (columnSet.Contains("Designated_Govt_Entity_Country_code_"))
            {
                dataObject.Designated_Govt_Entity_Country_code_ = row.Field<string>("Designated_Govt_Entity_Country_code_");
            }
            // ZIP_code_ sits among the Designated_ columns and fills its own property, separate
            // from ALE_zipcode_ above.
            if (columnSet.Contains("ZIP_code_"))
            {
                dataObject.ZIP_code_ = row.Field<string>("ZIP_code_");
            }
            if (columnSet.Contains("Govt_Entity_First_name_"))
            {
                dataObject.Govt_Entity_First_name_ = row.Field<string>("Govt_Entity_First_name_");
            }
            if (columnSet.Contains("Govt_Entity_Middle_name_"))
            {
                dataObject.Govt_Entity_Middle_name_ = row.Field<string>("Govt_Entity_Middle_name_");
            }
            if (columnSet.Contains("Govt_Entity_Last_name_"))
            {
                dataObject.Govt_Entity_Last_name_ = row.Field<string>("Govt_Entity_Last_name_");
            }
            // The suffix column is spelled "Sufix" in both the literal and the property. Matching
            // is exact, so that spelling must not be changed in one place alone.
            if (columnSet.Contains("Govt_Entity_Sufix_"))
            {
                dataObject.Govt_Entity_Sufix_ = row.Field<string>("Govt_Entity_Sufix_");
            }
            if (columnSet.Contains("Designated_Contact_phone_"))
            {
                dataObject.Designated_Contact_phone_ = row.Field<string>("Designated_Contact_phone_");
            }
            // Both form-count columns are read as strings and stored as text without parsing. A
            // stored "25" becomes the string "25", not a number.
            if (columnSet.Contains("Number_forms_transmittal_"))
            {
                dataObject.Number_forms_transmittal_ = row.Field<string>("Number_forms_transmittal_");
            }
            // Flag columns are read as Nullable<bool>: a stored true arrives as true, false as
            // false and DBNull as null. A column whose stored type is an integer or a string
            // throws InvalidCastException from Field<T>.
            if (columnSet.Contains("Authoritative_"))
            {
                dataObject.Authoritative_ = row.Field<Nullable<bool>>("Authoritative_");
            }
            if (columnSet.Contains("Total_forms_on_behalf_"))
            {
                dataObject.Total_forms_on_behalf_ = row.Field<string>("Total_forms_on_behalf_");
            }
            // The Yes and No membership columns are read independently. Nothing here checks that
            // exactly one is set, so both true, both false or both null pass through unchanged.
            if (columnSet.Contains("ALE_member_of_AggALE_Group_Yes_"))
            {
                dataObject.ALE_member_of_AggALE_Group_Yes_ = row.Field<Nullable<bool>>("ALE_member_of_AggALE_Group_Yes_");
            }
            if (columnSet.Contains("ALE_member_of_AggALE_Group_No_"))
            {
                dataObject.ALE_member_of_AggALE_Group_No_ = row.Field<Nullable<bool>>("ALE_member_of_AggALE_Group_No_");
            }
            // The two offer-method flags are separate columns and each is copied on its own; both
            // may be true, or both null.
            if (columnSet.Contains("Qualifying_Offer_Method_"))
            {
                dataObject.Qualifying_Offer_Method_ = row.Field<Nullable<bool>>("Qualifying_Offer_Method_");
            }
            if (columnSet.Contains("_98_Offer_Method_"))
            {
                dataObject._98_Offer_Method_ = row.Field<Nullable<bool>>("_98_Offer_Method_");
            }
            // The twelve-month columns follow the same five-column pattern used for each month
            // below: two MEC flags, two counts and an aggregated group indicator.
            if (columnSet.Contains("_12Month_MEC_Yes_"))
            {
                dataObject._12Month_MEC_Yes_ = row.Field<Nullable<bool>>("_12Month_MEC_Yes_");
            }
            if (columnSet.Contains("_12Month_MEC_No_"))
            {
                dataObject._12Month_MEC_No_ = row.Field<Nullable<bool>>("_12Month_MEC_No_");
            }
            if (columnSet.Contains("_12Months_ALE_Member_FTE_Cnt_"))
            {
                // Counts use Nullable<int>, so the column's stored type must be Int32. A stored
                // 140 becomes 140 and DBNull becomes null, while a stored Int64 or decimal throws
                // InvalidCastException.
                dataObject._12Months_ALE_Member_FTE_Cnt_ = row.Field<Nullable<int>>("_12Months_ALE_Member_FTE_Cnt_");
            }
            if (columnSet.Contains("_12Months_Total_Employee_Cnt_"))
            {
                // The total employee count and the FTE count are read separately. No sum,
                // comparison or range check is made between them here.
                dataObject._12Months_Total_Employee_Cnt_ = row.Field<Nullable<int>>("_12Months_Total_Employee_Cnt_");
            }
            if (columnSet.Contains("_12Months_Aggregated_Group_Ind_"))
            {
                dataObject._12Months_Aggregated_Group_Ind_ = row.Field<Nullable<bool>>("_12Months_Aggregated_Group_Ind_");
            }
            #endregion;

            #region 1095-C Line 14 & 15 Data;
            // Each month from Jan through Dec gets the same five reads. Each column is gated
            // separately, so a table holding only some months fills just those and leaves the
            // other months' properties as they were.
            if (columnSet.Contains("Jan_MEC_Offer_Yes_"))
            {
                dataObject.Jan_MEC_Offer_Yes_ = row.Field<Nullable<bool>>("Jan_MEC_Offer_Yes_");
            }
            if (columnSet.Contains("Jan_MEC_Offer_No_"))
            {
                dataObject.Jan_MEC_Offer_No_ = row.Field<Nullable<bool>>("Jan_MEC_Offer_No_");
            }
            if (columnSet.Contains("Jan_ALE_Member_FTE_Cnt_"))
            {
                // Example: with Jan_ALE_Member_FTE_Cnt_ holding 42 and Jan_Total_Employee_Cnt_
                // holding DBNull, the object ends with 42 and null. No value is carried over from
                // the twelve-month columns above.
                dataObject.Jan_ALE_Member_FTE_Cnt_ = row.Field<Nullable<int>>("Jan_ALE_Member_FTE_Cnt_");
            }
            if (columnSet.Contains("Jan_Total_Employee_Cnt_"))
            {
                dataObject.Jan_Total_Employee_Cnt_ = row.Field<Nullable<int>>("Jan_Total_Employee_Cnt_");
            }
            if (columnSet.Contains("Jan_Aggregated_Group_Ind_"))
            {
                dataObject.Jan_Aggregated_Group_Ind_ = row.Field<Nullable<bool>>("Jan_Aggregated_Group_Ind_");
            }

            if (columnSet.Contains("Feb_MEC_Offer_Yes_"))
            {
                dataObject.Feb_MEC_Offer_Yes_ = row.Field<Nullable<bool>>("Feb_MEC_Offer_Yes_");
            }
            if (columnSet.Contains("Feb_MEC_Offer_No_"))
            {
                dataObject.Feb_MEC_Offer_No_ = row.Field<Nullable<bool>>("Feb_MEC_Offer_No_");
            }
            if (columnSet.Contains("Feb_ALE_Member_FTE_Cnt_"))
            {
                dataObject.Feb_ALE_Member_FTE_Cnt_ = row.Field<Nullable<int>>("Feb_ALE_Member_FTE_Cnt_");
            }
            if (columnSet.Contains("Feb_Total_Employee_Cnt_"))
            {
                dataObject.Feb_Total_Employee_Cnt_ = row.Field<Nullable<int>>("Feb_Total_Employee_Cnt_");
            }
            if (columnSet.Contains("Feb_Aggregated_Group_Ind_"))
            {
                dataObject.Feb_Aggregated_Group_Ind_ = row.Field<Nullable<bool>>("Feb_Aggregated_Group_Ind_");
            }

            // Month blocks do not depend on one another; a missing Mar column does not affect Feb
            // or Apr.
            if (columnSet.Contains("Mar_MEC_Offer_Yes_"))
            {
                dataObject.Mar_MEC_Offer_Yes_ = row.Field<Nullable<bool>>("Mar_MEC_Offer_Yes_");
            }
            if (columnSet.Contains("Mar_MEC_Offer_No_"))
            {
                dataObject.Mar_MEC_Offer_No_ = row.Field<Nullable<bool>>("Mar_MEC_Offer_No_");
            }
            if (columnSet.Contains("Mar_ALE_Member_FTE_Cnt_"))
            {
                dataObject.Mar_ALE_Member_FTE_Cnt_ = row.Field<Nullable<int>>("Mar_ALE_Member_FTE_Cnt_");
            }
            if (columnSet.Contains("Mar_Total_Employee_Cnt_"))
            {
                dataObject.Mar_Total_Employee_Cnt_ = row.Field<Nullable<int>>("Mar_Total_Employee_Cnt_");
            }
            if (columnSet.Contains("Mar_Aggregated_Group_Ind_"))
            {
                dataObject.Mar_Aggregated_Group_Ind_ = row.Field<Nullable<bool>>("Mar_Aggregated_Group_Ind_");
            }

            // From April on, the spelling of column names varies between months. When editing or
            // adding a block, check its literals against the column list instead of copying
            // January's pattern.
            if (columnSet.Contains("Apr_MEC_Offer_Yes_"))
            {
                dataObject.Apr_MEC_Offer_Yes_ = row.Field<Nullable<bool>>("Apr_MEC_Offer_Yes_");
            }
            if (columnSet.Contains("Apr_MEC_Offer_No_"))
            {
                dataObject.Apr_MEC_Offer_No_ = row.Field<Nullable<bool>>("Apr_MEC_Offer_No_");
            }
            if (columnSet.Contains("Apr_ALE_Member_FTE_Cnt_"))
            {
                dataObject.Apr_ALE_Member_FTE_Cnt_ = row.Field<Nullable<int>>("Apr_ALE_Member_FTE_Cnt_");
            }
            if (columnSet.Contains("Apr_Total_Employee_Cnt_"))
            {
                dataObject.Apr_Total_Employee_Cnt_ = row.Field<Nullable<int>>("Apr_Total_Employee_Cnt_");
            }
            // April's indicator name ends in "_1" instead of "_", as August's does. The gate and
            // the property use that same spelling, so a check written with the usual "_" ending
            // would find nothing and leave the property unset.
            if (columnSet.Contains("Apr_Aggregated_Group_Ind_1"))
            {
                dataObject.Apr_Aggregated_Group_Ind_1 = row.Field<Nullable<bool>>("Apr_Aggregated_Group_Ind_1");
            }

            if (columnSet.Contains("May_MEC_Offer_Yes_"))
            {
                dataObject.May_MEC_Offer_Yes_ = row.Field<Nullable<bool>>("May_MEC_Offer_Yes_");
            }
            if (columnSet.Contains("May_MEC_Offer_No_"))
            {
                dataObject.May_MEC_Offer_No_ = row.Field<Nullable<bool>>("May_MEC_Offer_No_");
            }
            if (columnSet.Contains("May_ALE_Member_FTE_Cnt_"))
            {
                dataObject.May_ALE_Member_FTE_Cnt_ = row.Field<Nullable<int>>("May_ALE_Member_FTE_Cnt_");
            }
            if (columnSet.Contains("May_Total_Employee_Cnt_"))
            {
                dataObject.May_Total_Employee_Cnt_ = row.Field<Nullable<int>>("May_Total_Employee_Cnt_");
            }
            if (columnSet.Contains("May_Aggregated_Group_Ind_"))
            {
                dataObject.May_Aggregated_Group_Ind_ = row.Field<Nullable<bool>>("May_Aggregated_Group_Ind_");
            }

            // June's two flag columns use the prefix "June_", while its count and indicator
            // columns use "Jun_". Each literal has to match the column list exactly, so both
            // spellings are needed within this one month.
            if (columnSet.Contains("June_MEC_Offer_Yes_"))
            {
                dataObject.June_MEC_Offer_Yes_ = row.Field<Nullable<bool>>("June_MEC_Offer_Yes_");
            }
            if (columnSet.Contains("June_MEC_Offer_No_"))
            {
                dataObject.June_MEC_Offer_No_ = row.Field<Nullable<bool>>("June_MEC_Offer_No_");
            }
            if (columnSet.Contains("Jun_ALE_Member_FTE_Cnt_"))
            {
                dataObject.Jun_ALE_Member_FTE_Cnt_ = row.Field<Nullable<int>>("Jun_ALE_Member_FTE_Cnt_");
            }
            if (columnSet.Contains("Jun_Total_Employee_Cnt_"))
            {
                dataObject.Jun_Total_Employee_Cnt_ = row.Field<Nullable<int>>("Jun_Total_Employee_Cnt_");
            }
            if (columnSet.Contains("Jun_Aggregated_Group_Ind_"))
            {
                dataObject.Jun_Aggregated_Group_Ind_ = row.Field<Nullable<bool>>("Jun_Aggregated_Group_Ind_");
            }

            if (columnSet.Contains("Jul_MEC_Offer_Yes_"))
            {
                dataObject.Jul_MEC_Offer_Yes_ = row.Field<Nullable<bool>>("Jul_MEC_Offer_Yes_");
            }
            if (columnSet.Contains("Jul_MEC_Offer_No_"))
            {
                dataObject.Jul_MEC_Offer_No_ = row.Field<Nullable<bool>>("Jul_MEC_Offer_No_");
            }
            if (columnSet.Contains("Jul_ALE_Member_FTE_Cnt_"))
            {
                dataObject.Jul_ALE_Member_FTE_Cnt_ = row.Field<Nullable<int>>("Jul_ALE_Member_FTE_Cnt_");
            }
            if (columnSet.Contains("Jul_Total_Employee_Cnt_"))
            {
                dataObject.Jul_Total_Employee_Cnt_ = row.Field<Nullable<int>>("Jul_Total_Employee_Cnt_");
            }
            if (columnSet.Contains("Jul_Aggregated_Group_Ind_"))
            {
                dataObject.Jul_Aggregated_Group_Ind_ = row.Field<Nullable<bool>>("Jul_Aggregated_Group_Ind_");
            }

            if (columnSet.Contains("Aug_MEC_Offer_Yes_"))
            {
                dataObject.Aug_MEC_Offer_Yes_ = row.Field<Nullable<bool>>("Aug_MEC_Offer_Yes_");
            }
            if (columnSet.Contains("Aug_MEC_Offer_No_"))
            {
                dataObject.Aug_MEC_Offer_No_ = row.Field<Nullable<bool>>("Aug_MEC_Offer_No_");
            }
            if (columnSet.Contains("Aug_ALE_Member_FTE_Cnt_"))
            {
                dataObject.Aug_ALE_Member_FTE_Cnt_ = row.Field<Nullable<int>>("Aug_ALE_Member_FTE_Cnt_");
            }
            if (columnSet.Contains("Aug_Total_Employee_Cnt_"))
            {
                dataObject.Aug_Total_Employee_Cnt_ = row.Field<Nullable<int>>("Aug_Total_Employee_Cnt_");
            }
            // This is the second month whose indicator name ends in "_1"; the property name
            // carries the same suffix.
            if (columnSet.Contains("Aug_Aggregated_Group_Ind_1"))
            {
                dataObject.Aug_Aggregated_Group_Ind_1 = row.Field<Nullable<bool>>("Aug_Aggregated_Group_Ind_1");
            }

            // September uses the four-letter prefix "Sept_" in all five of its column names.
            if (columnSet.Contains("Sept_MEC_Offer_Yes_"))
            {
                dataObject.Sept_MEC_Offer_Yes_ = row.Field<Nullable<bool>>("Sept_MEC_Offer_Yes_");
            }
            if (columnSet.Contains("Sept_MEC_Offer_No_"))
            {
                dataObject.Sept_MEC_Offer_No_ = row.Field<Nullable<bool>>("Sept_MEC_Offer_No_");
            }
            if (columnSet.Contains("Sept_ALE_Member_FTE_Cnt_"))
            {
                dataObject.Sept_ALE_Member_FTE_Cnt_ = row.Field<Nullable<int>>("Sept_ALE_Member_FTE_Cnt_");
            }
            if (columnSet.Contains("Sept_Total_Employee_Cnt_"))
            {
                dataObject.Sept_Total_Employee_Cnt_ = row.Field<Nullable<int>>("Sept_Total_Employee_Cnt_");
            }
            if (columnSet.Contains("Sept_Aggregated_Group_Ind_"))
            {
                dataObject.Sept_Aggregated_Group_Ind_ = row.Field<Nullable<bool>>("Sept_Aggregated_Group_Ind_");
            }

            if (columnSet.Contains("Oct_MEC_Offer_Yes_"))
            {
                dataObject.Oct_MEC_Offer_Yes_ = row.Field<Nullable<bool>>("Oct_MEC_Offer_Yes_");
            }
            if (columnSet.Contains("Oct_MEC_Offer_No_"))
            {
                dataObject.Oct_MEC_Offer_No_ = row.Field<Nullable<bool>>("Oct_MEC_Offer_No_");
            }
            if (columnSet.Contains("Oct_ALE_Member_FTE_Cnt_"))
            {
                dataObject.Oct_ALE_Member_FTE_Cnt_ = row.Field<Nullable<int>>("Oct_ALE_Member_FTE_Cnt_");
            }
            if (columnSet.Contains("Oct_Total_Employee_Cnt_"))
            {
                dataObject.Oct_Total_Employee_Cnt_ = row.Field<Nullable<int>>("Oct_Total_Employee_Cnt_");
            }
            if (columnSet.Contains("Oct_Aggregated_Group_Ind_"))
            {
                dataObject.Oct_Aggregated_Group_Ind_ = row.Field<Nullable<bool>>("Oct_Aggregated_Group_Ind_");
            }

            if (columnSet.Contains("Nov_MEC_Offer_Yes_"))
            {
                dataObject.Nov_MEC_Offer_Yes_ = row.Field<Nullable<bool>>("Nov_MEC_Offer_Yes_");
            }
            if (columnSet.Contains("Nov_MEC_Offer_No_"))
            {
                dataObject.Nov_MEC_Offer_No_ = row.Field<Nullable<bool>>("Nov_MEC_Offer_No_");
            }
            if (columnSet.Contains("Nov_ALE_Member_FTE_Cnt_"))
            {
                dataObject.Nov_ALE_Member_FTE_Cnt_ = row.Field<Nullable<int>>("Nov_ALE_Member_FTE_Cnt_");
            }
            if (columnSet.Contains("Nov_Total_Employee_Cnt_"))
            {
                dataObject.Nov_Total_Employee_Cnt_ = row.Field<Nullable<int>>("Nov_Total_Employee_Cnt_");
            }
            if (columnSet.Contains("Nov_Aggregated_Group_Ind_"))
            {
                dataObject.Nov_Aggregated_Group_Ind_ = row.Field<Nullable<bool>>("Nov_Aggregated_Group_Ind_");
            }

            // December closes the month blocks. After it, the only reads left are the other-member
            // name and identifier pairs and the Corrected_ flag.
            if (columnSet.Contains("Dec_MEC_Offer_Yes_"))
            {
                dataObject.Dec_MEC_Offer_Yes_ = row.Field<Nullable<bool>>("Dec_MEC_Offer_Yes_");
            }
            if (columnSet.Contains("Dec_MEC_Offer_No_"))
            {
                dataObject.Dec_MEC_Offer_No_ = row.Field<Nullable<bool>>("Dec_MEC_Offer_No_");
            }
            if (columnSet.Contains("Dec_ALE_Member_FTE_Cnt_"))
            {
                dataObject.Dec_ALE_Member_FTE_Cnt_ = row.Field<Nullable<int>>("Dec_ALE_Member_FTE_Cnt_");
            }
            if (columnSet.Contains("Dec_Total_Employee_Cnt_"))
            {
                dataObject.Dec_Total_Employee_Cnt_ = row.Field<Nullable<int>>("Dec_Total_Employee_Cnt_");
            }
            if (columnSet.Contains("Dec_Aggregated_Group_Ind_"))
            {
                dataObject.Dec_Aggregated_Group_Ind_ = row.Field<Nullable<bool>>("Dec_Aggregated_Group_Ind_");
            }
            #endregion;

            #region Names & EINs of Other ALE Members;
            // Other-member entries come in numbered pairs from 36 through 65. The name column,
            // ending in "_1_", is copied straight. The identifier column is handled with the same
            // plain-or-decrypt choice as the employer identifier. Each pair's number appears in
            // both column names and both property names, so all four must change together.
            if (columnSet.Contains("Other_Name36_1_"))
            {
                dataObject.Other_Name36_1_ = row.Field<string>("Other_Name36_1_");
            }
            // Each Other_EIN_ block repeats the employer logic. With _decrypt set, a non-blank
            // plain value is kept and a blank one is replaced by the decrypted "_enc" companion.
            // With no callback, the plain value is copied as it is.
            if (columnSet.Contains("Other_EIN_36_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_36_")))
                    {
                        dataObject.Other_EIN_36_ = row.Field<string>("Other_EIN_36_");
                    }
                    else
                    {
                        // Example: if Other_EIN_36_ is DBNull and _decrypt is set, Field<string>
                        // gives null and the blank test passes. The property then receives
                        // _decrypt applied to the Other_EIN_36__enc cell, which must exist in the
                        // row.
                        dataObject.Other_EIN_36_ = _decrypt(row.Field<string>("Other_EIN_36__enc"));
                    }
                }
                else
                {
                    // The plain read here can store null or whitespace, since no blank check is
                    // made when no callback is configured.
                    dataObject.Other_EIN_36_ = row.Field<string>("Other_EIN_36_");
                }
            }
            // Name columns are never decrypted; only the identifier half of each pair has the
            // encrypted fallback.
            if (columnSet.Contains("Other_Name37_1_"))
            {
                dataObject.Other_Name37_1_ = row.Field<string>("Other_Name37_1_");
            }
            if (columnSet.Contains("Other_EIN_37_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_37_")))
                    {
                        dataObject.Other_EIN_37_ = row.Field<string>("Other_EIN_37_");
                    }
                    else
                    {
                        dataObject.Other_EIN_37_ = _decrypt(row.Field<string>("Other_EIN_37__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_37_ = row.Field<string>("Other_EIN_37_");
                }
            }
            if (columnSet.Contains("Other_Name38_1_"))
            {
                dataObject.Other_Name38_1_ = row.Field<string>("Other_Name38_1_");
            }
            if (columnSet.Contains("Other_EIN_38_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_38_")))
                    {
                        dataObject.Other_EIN_38_ = row.Field<string>("Other_EIN_38_");
                    }
                    else
                    {
                        dataObject.Other_EIN_38_ = _decrypt(row.Field<string>("Other_EIN_38__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_38_ = row.Field<string>("Other_EIN_38_");
                }
            }
            if (columnSet.Contains("Other_Name39_1_"))
            {
                dataObject.Other_Name39_1_ = row.Field<string>("Other_Name39_1_");
            }
            if (columnSet.Contains("Other_EIN_39_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_39_")))
                    {
                        dataObject.Other_EIN_39_ = row.Field<string>("Other_EIN_39_");
                    }
                    else
                    {
                        dataObject.Other_EIN_39_ = _decrypt(row.Field<string>("Other_EIN_39__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_39_ = row.Field<string>("Other_EIN_39_");
                }
            }
            if (columnSet.Contains("Other_Name40_1_"))
            {
                dataObject.Other_Name40_1_ = row.Field<string>("Other_Name40_1_");
            }
            if (columnSet.Contains("Other_EIN_40_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_40_")))
                    {
                        dataObject.Other_EIN_40_ = row.Field<string>("Other_EIN_40_");
                    }
                    else
                    {
                        dataObject.Other_EIN_40_ = _decrypt(row.Field<string>("Other_EIN_40__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_40_ = row.Field<string>("Other_EIN_40_");
                }
            }
            if (columnSet.Contains("Other_Name41_1_"))
            {
                dataObject.Other_Name41_1_ = row.Field<string>("Other_Name41_1_");
            }
            if (columnSet.Contains("Other_EIN_41_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_41_")))
                    {
                        dataObject.Other_EIN_41_ = row.Field<string>("Other_EIN_41_");
                    }
                    else
                    {
                        dataObject.Other_EIN_41_ = _decrypt(row.Field<string>("Other_EIN_41__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_41_ = row.Field<string>("Other_EIN_41_");
                }
            }
            if (columnSet.Contains("Other_Name42_1_"))
            {
                dataObject.Other_Name42_1_ = row.Field<string>("Other_Name42_1_");
            }
            if (columnSet.Contains("Other_EIN_42_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_42_")))
                    {
                        dataObject.Other_EIN_42_ = row.Field<string>("Other_EIN_42_");
                    }
                    else
                    {
                        dataObject.Other_EIN_42_ = _decrypt(row.Field<string>("Other_EIN_42__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_42_ = row.Field<string>("Other_EIN_42_");
                }
            }
            if (columnSet.Contains("Other_Name43_1_"))
            {
                dataObject.Other_Name43_1_ = row.Field<string>("Other_Name43_1_");
            }
            if (columnSet.Contains("Other_EIN_43_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_43_")))
                    {
                        dataObject.Other_EIN_43_ = row.Field<string>("Other_EIN_43_");
                    }
                    else
                    {
                        dataObject.Other_EIN_43_ = _decrypt(row.Field<string>("Other_EIN_43__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_43_ = row.Field<string>("Other_EIN_43_");
                }
            }
            if (columnSet.Contains("Other_Name44_1_"))
            {
                dataObject.Other_Name44_1_ = row.Field<string>("Other_Name44_1_");
            }
            if (columnSet.Contains("Other_EIN_44_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_44_")))
                    {
                        dataObject.Other_EIN_44_ = row.Field<string>("Other_EIN_44_");
                    }
                    else
                    {
                        dataObject.Other_EIN_44_ = _decrypt(row.Field<string>("Other_EIN_44__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_44_ = row.Field<string>("Other_EIN_44_");
                }
            }
            if (columnSet.Contains("Other_Name45_1_"))
            {
                dataObject.Other_Name45_1_ = row.Field<string>("Other_Name45_1_");
            }
            if (columnSet.Contains("Other_EIN_45_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_45_")))
                    {
                        dataObject.Other_EIN_45_ = row.Field<string>("Other_EIN_45_");
                    }
                    else
                    {
                        dataObject.Other_EIN_45_ = _decrypt(row.Field<string>("Other_EIN_45__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_45_ = row.Field<string>("Other_EIN_45_");
                }
            }
            if (columnSet.Contains("Other_Name46_1_"))
            {
                dataObject.Other_Name46_1_ = row.Field<string>("Other_Name46_1_");
            }
            // The name and identifier of a pair are gated separately. A table may hold a name
            // without its identifier, or the reverse, and the missing half keeps its earlier
            // value.
            if (columnSet.Contains("Other_EIN_46_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_46_")))
                    {
                        dataObject.Other_EIN_46_ = row.Field<string>("Other_EIN_46_");
                    }
                    else
                    {
                        dataObject.Other_EIN_46_ = _decrypt(row.Field<string>("Other_EIN_46__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_46_ = row.Field<string>("Other_EIN_46_");
                }
            }
            if (columnSet.Contains("Other_Name47_1_"))
            {
                dataObject.Other_Name47_1_ = row.Field<string>("Other_Name47_1_");
            }
            if (columnSet.Contains("Other_EIN_47_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_47_")))
                    {
                        dataObject.Other_EIN_47_ = row.Field<string>("Other_EIN_47_");
                    }
                    else
                    {
                        dataObject.Other_EIN_47_ = _decrypt(row.Field<string>("Other_EIN_47__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_47_ = row.Field<string>("Other_EIN_47_");
                }
            }
            if (columnSet.Contains("Other_Name48_1_"))
            {
                dataObject.Other_Name48_1_ = row.Field<string>("Other_Name48_1_");
            }
            if (columnSet.Contains("Other_EIN_48_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_48_")))
                    {
                        dataObject.Other_EIN_48_ = row.Field<string>("Other_EIN_48_");
                    }
                    else
                    {
                        dataObject.Other_EIN_48_ = _decrypt(row.Field<string>("Other_EIN_48__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_48_ = row.Field<string>("Other_EIN_48_");
                }
            }
            if (columnSet.Contains("Other_Name49_1_"))
            {
                dataObject.Other_Name49_1_ = row.Field<string>("Other_Name49_1_");
            }
            if (columnSet.Contains("Other_EIN_49_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_49_")))
                    {
                        dataObject.Other_EIN_49_ = row.Field<string>("Other_EIN_49_");
                    }
                    else
                    {
                        dataObject.Other_EIN_49_ = _decrypt(row.Field<string>("Other_EIN_49__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_49_ = row.Field<string>("Other_EIN_49_");
                }
            }
            if (columnSet.Contains("Other_Name50_1_"))
            {
                dataObject.Other_Name50_1_ = row.Field<string>("Other_Name50_1_");
            }
            if (columnSet.Contains("Other_EIN_50_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_50_")))
                    {
                        dataObject.Other_EIN_50_ = row.Field<string>("Other_EIN_50_");
                    }
                    else
                    {
                        dataObject.Other_EIN_50_ = _decrypt(row.Field<string>("Other_EIN_50__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_50_ = row.Field<string>("Other_EIN_50_");
                }
            }
            if (columnSet.Contains("Other_Name51_1_"))
            {
                dataObject.Other_Name51_1_ = row.Field<string>("Other_Name51_1_");
            }
            if (columnSet.Contains("Other_EIN_51_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_51_")))
                    {
                        dataObject.Other_EIN_51_ = row.Field<string>("Other_EIN_51_");
                    }
                    else
                    {
                        dataObject.Other_EIN_51_ = _decrypt(row.Field<string>("Other_EIN_51__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_51_ = row.Field<string>("Other_EIN_51_");
                }
            }
            if (columnSet.Contains("Other_Name52_1_"))
            {
                dataObject.Other_Name52_1_ = row.Field<string>("Other_Name52_1_");
            }
            // Whatever _decrypt returns, including null, is stored directly; this method does no
            // further check on the result.
            if (columnSet.Contains("Other_EIN_52_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_52_")))
                    {
                        dataObject.Other_EIN_52_ = row.Field<string>("Other_EIN_52_");
                    }
                    else
                    {
                        dataObject.Other_EIN_52_ = _decrypt(row.Field<string>("Other_EIN_52__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_52_ = row.Field<string>("Other_EIN_52_");
                }
            }
            if (columnSet.Contains("Other_Name53_1_"))
            {
                dataObject.Other_Name53_1_ = row.Field<string>("Other_Name53_1_");
            }
            if (columnSet.Contains("Other_EIN_53_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_53_")))
                    {
                        dataObject.Other_EIN_53_ = row.Field<string>("Other_EIN_53_");
                    }
                    else
                    {
                        dataObject.Other_EIN_53_ = _decrypt(row.Field<string>("Other_EIN_53__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_53_ = row.Field<string>("Other_EIN_53_");
                }
            }
            if (columnSet.Contains("Other_Name54_1_"))
            {
                dataObject.Other_Name54_1_ = row.Field<string>("Other_Name54_1_");
            }
            if (columnSet.Contains("Other_EIN_54_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_54_")))
                    {
                        dataObject.Other_EIN_54_ = row.Field<string>("Other_EIN_54_");
                    }
                    else
                    {
                        dataObject.Other_EIN_54_ = _decrypt(row.Field<string>("Other_EIN_54__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_54_ = row.Field<string>("Other_EIN_54_");
                }
            }
            if (columnSet.Contains("Other_Name55_1_"))
            {
                dataObject.Other_Name55_1_ = row.Field<string>("Other_Name55_1_");
            }
            if (columnSet.Contains("Other_EIN_55_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_55_")))
                    {
                        dataObject.Other_EIN_55_ = row.Field<string>("Other_EIN_55_");
                    }
                    else
                    {
                        dataObject.Other_EIN_55_ = _decrypt(row.Field<string>("Other_EIN_55__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_55_ = row.Field<string>("Other_EIN_55_");
                }
            }
            if (columnSet.Contains("Other_Name56_1_"))
            {
                dataObject.Other_Name56_1_ = row.Field<string>("Other_Name56_1_");
            }
            if (columnSet.Contains("Other_EIN_56_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_56_")))
                    {
                        dataObject.Other_EIN_56_ = row.Field<string>("Other_EIN_56_");
                    }
                    else
                    {
                        dataObject.Other_EIN_56_ = _decrypt(row.Field<string>("Other_EIN_56__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_56_ = row.Field<string>("Other_EIN_56_");
                }
            }
            if (columnSet.Contains("Other_Name57_1_"))
            {
                dataObject.Other_Name57_1_ = row.Field<string>("Other_Name57_1_");
            }
            if (columnSet.Contains("Other_EIN_57_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_57_")))
                    {
                        dataObject.Other_EIN_57_ = row.Field<string>("Other_EIN_57_");
                    }
                    else
                    {
                        dataObject.Other_EIN_57_ = _decrypt(row.Field<string>("Other_EIN_57__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_57_ = row.Field<string>("Other_EIN_57_");
                }
            }
            if (columnSet.Contains("Other_Name58_1_"))
            {
                dataObject.Other_Name58_1_ = row.Field<string>("Other_Name58_1_");
            }
            if (columnSet.Contains("Other_EIN_58_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_58_")))
                    {
                        dataObject.Other_EIN_58_ = row.Field<string>("Other_EIN_58_");
                    }
                    else
                    {
                        dataObject.Other_EIN_58_ = _decrypt(row.Field<string>("Other_EIN_58__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_58_ = row.Field<string>("Other_EIN_58_");
                }
            }
            if (columnSet.Contains("Other_Name59_1_"))
            {
                dataObject.Other_Name59_1_ = row.Field<string>("Other_Name59_1_");
            }
            if (columnSet.Contains("Other_EIN_59_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_59_")))
                    {
                        dataObject.Other_EIN_59_ = row.Field<string>("Other_EIN_59_");
                    }
                    else
                    {
                        dataObject.Other_EIN_59_ = _decrypt(row.Field<string>("Other_EIN_59__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_59_ = row.Field<string>("Other_EIN_59_");
                }
            }
            if (columnSet.Contains("Other_Name60_1_"))
            {
                dataObject.Other_Name60_1_ = row.Field<string>("Other_Name60_1_");
            }
            // Each pair decrypts at most one cell, and only when the plain cell is blank. A row
            // with non-blank plain values in every identifier column never calls _decrypt.
            if (columnSet.Contains("Other_EIN_60_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_60_")))
                    {
                        dataObject.Other_EIN_60_ = row.Field<string>("Other_EIN_60_");
                    }
                    else
                    {
                        dataObject.Other_EIN_60_ = _decrypt(row.Field<string>("Other_EIN_60__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_60_ = row.Field<string>("Other_EIN_60_");
                }
            }
            if (columnSet.Contains("Other_Name61_1_"))
            {
                dataObject.Other_Name61_1_ = row.Field<string>("Other_Name61_1_");
            }
            if (columnSet.Contains("Other_EIN_61_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_61_")))
                    {
                        dataObject.Other_EIN_61_ = row.Field<string>("Other_EIN_61_");
                    }
                    else
                    {
                        dataObject.Other_EIN_61_ = _decrypt(row.Field<string>("Other_EIN_61__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_61_ = row.Field<string>("Other_EIN_61_");
                }
            }
            if (columnSet.Contains("Other_Name62_1_"))
            {
                dataObject.Other_Name62_1_ = row.Field<string>("Other_Name62_1_");
            }
            if (columnSet.Contains("Other_EIN_62_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_62_")))
                    {
                        dataObject.Other_EIN_62_ = row.Field<string>("Other_EIN_62_");
                    }
                    else
                    {
                        dataObject.Other_EIN_62_ = _decrypt(row.Field<string>("Other_EIN_62__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_62_ = row.Field<string>("Other_EIN_62_");
                }
            }
            if (columnSet.Contains("Other_Name63_1_"))
            {
                dataObject.Other_Name63_1_ = row.Field<string>("Other_Name63_1_");
            }
            // Blocks run top to bottom and nothing is caught, so an exception in a late pair such
            // as this one leaves the earlier pairs already assigned.
            if (columnSet.Contains("Other_EIN_63_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_63_")))
                    {
                        dataObject.Other_EIN_63_ = row.Field<string>("Other_EIN_63_");
                    }
                    else
                    {
                        dataObject.Other_EIN_63_ = _decrypt(row.Field<string>("Other_EIN_63__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_63_ = row.Field<string>("Other_EIN_63_");
                }
            }
            if (columnSet.Contains("Other_Name64_1_"))
            {
                dataObject.Other_Name64_1_ = row.Field<string>("Other_Name64_1_");
            }
            if (columnSet.Contains("Other_EIN_64_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_64_")))
                    {
                        dataObject.Other_EIN_64_ = row.Field<string>("Other_EIN_64_");
                    }
                    else
                    {
                        dataObject.Other_EIN_64_ = _decrypt(row.Field<string>("Other_EIN_64__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_64_ = row.Field<string>("Other_EIN_64_");
                }
            }
            if (columnSet.Contains("Other_Name65_1_"))
            {
                dataObject.Other_Name65_1_ = row.Field<string>("Other_Name65_1_");
            }
            // Pair 65 is the last one read. A column such as Other_EIN_66_ in the list would be
            // ignored, because no block asks for it.
            if (columnSet.Contains("Other_EIN_65_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Other_EIN_65_")))
                    {
                        dataObject.Other_EIN_65_ = row.Field<string>("Other_EIN_65_");
                    }
                    else
                    {
                        dataObject.Other_EIN_65_ = _decrypt(row.Field<string>("Other_EIN_65__enc"));
                    }
                }
                else
                {
                    dataObject.Other_EIN_65_ = row.Field<string>("Other_EIN_65_");
                }
            }
            // Corrected_ is read last, as a Nullable<bool> flag, and gated like the others. A
            // table without it leaves the object's existing value in place.
            if (columnSet.Contains("Corrected_"))
            {
                dataObject.Corrected_ = row.Field<Nullable<bool>>("Corrected_");
            }
            #endregion;
        }
        #endregion;

    }
}
