/*
 * Builds the T-SQL text that reads 1095-C rows from [Forms2020].[1095-C] for a set of Ids supplied
 * by the caller. GetSelectSql gets a list of column names from GetTableParameterColumnNames and
 * loads it into a hash set. It then walks a fixed, hand-written sequence of candidate columns and
 * appends each one the set contains. Checks on SSN, EIN, SSN_TIN and date-of-birth names each add
 * a companion column ending in "_enc". The finished statement always selects a.[Id] first and
 * joins to @rows on Id, so whoever runs it must bind a table parameter of that name.
 */
namespace RalriTo.Forms2020
{
    using DorbeVo;
    using System;
    using System.Collections.Generic;
    using System.Data.SqlClient;
    /// <summary>
    /// Operations for reading and writing 1095-C data
    /// from the database.  
    /// </summary>
    public partial class _1095_C_DatabaseOperations : IDatabaseOperations
    {
        /// <summary>
        /// Returns a complete SELECT statement as a string; it opens no connection and runs
        /// nothing. The column list depends on what GetTableParameterColumnNames reports at call
        /// time, so two calls can produce different SQL if that result changes. Only the literal
        /// names written in this method can reach the SQL text. The fetched names act solely as
        /// switches, and a reported name with no matching block below is left out without error.
        /// </summary>
        private string GetSelectSql()
        {
            // Both arguments are literals: "Forms2020" and "1095-C_tbl". The returned list decides
            // which optional columns are selected. If the list is null, the foreach below throws
            // NullReferenceException. If it is empty, every check fails and the statement selects
            // only a.[Id].
            List<string> eList = GetTableParameterColumnNames("Forms2020", "1095-C_tbl");
            // A HashSet gives constant-time Contains for the long run of lookups that follows,
            // instead of scanning the list on every check. It uses the default string comparer,
            // which is ordinal and case-sensitive, so a reported "employee_ssn_" would not switch
            // on the Employee_SSN_ block.
            HashSet<string> colHash = new HashSet<string>();


            // Copies every reported name into the set. A name that appears twice in the list
            // collapses to a single entry, and since each block below tests membership only once,
            // a duplicate has no effect on the output.
            foreach (string addCol in eList)
            {
                colHash.Add(addCol);
            }

            // The statement is kept in three parts until the end. sSql is the select list, which
            // keeps growing. sFrom and sJoin are fixed text that is attached only after the
            // trailing separator has been trimmed from sSql.
            string sSql;
            string sFrom;
            string sJoin;

            // a.[Id] is always selected and comes first, so the select list stays valid even when
            // no optional column matches. Its trailing ", " follows the same pattern as every
            // fragment appended below, and the Substring near the end relies on that pattern.
            sSql = @"SELECT a.[Id], ";
            // [1095-C] needs brackets because the name contains a hyphen and starts with a digit.
            // The leading and trailing spaces separate this text from the select list before it
            // and the ON clause after it. @rows is not declared anywhere in this text, so the
            // command that runs it must supply a table-valued parameter of that name with an Id
            // column.
            sFrom = @" FROM [Forms2020].[1095-C] a INNER JOIN @rows b ";
            // INNER JOIN keeps only table rows whose Id also appears in @rows. An Id in @rows with
            // no matching row produces no output, and an Id listed twice in @rows returns the
            // matching row twice.
            sJoin = @"ON a.[Id] = b.Id";

            // Each block from here on follows one rule: if the exact name is in colHash, append
            // "a.[name], " to sSql. The order of these blocks, not the order of eList, fixes the
            // column order in the result, so any code that reads columns by ordinal position
            // depends on it. For example, with only Void_ and Corrected_ reported, sSql becomes
            // "SELECT a.[Id], a.[Corrected_], a.[Void_], ".
            if (colHash.Contains("Corrected_"))
            {
                 sSql = sSql + @"a.[Corrected_], ";
            }
            if (colHash.Contains("Void_"))
            {
                 sSql = sSql + @"a.[Void_], ";
            }
            // The three employee name parts are separate optional columns. If only the first name
            // is reported, only a.[Employee_First_name_] is added and the other two are absent
            // from the result.
            if (colHash.Contains("Employee_First_name_"))
            {
                 sSql = sSql + @"a.[Employee_First_name_], ";
            }
            if (colHash.Contains("Employee_Middle_name_"))
            {
                 sSql = sSql + @"a.[Employee_Middle_name_], ";
            }
            if (colHash.Contains("Employee_Last_name_"))
            {
                 sSql = sSql + @"a.[Employee_Last_name_], ";
            }
            // One check appends two columns: the plain column and its "_enc" companion. Only
            // Employee_SSN_ is looked up; Employee_SSN__enc is selected on that basis alone. The
            // table must therefore contain the companion whenever the plain name is reported, or
            // SQL Server rejects the statement for an invalid column name.
            if (colHash.Contains("Employee_SSN_"))
            {
                sSql = sSql + @"a.[Employee_SSN_], ";
                sSql = sSql + @"a.[Employee_SSN__enc], ";
            }
            if (colHash.Contains("ALE_Name"))
            {
                 sSql = sSql + @"a.[ALE_Name], ";
            }
            // Employee_Street_Addresses and ALE_Street_Addresses are separate checks. The second
            // address lines for each party are checked much later, as Emploee_Street_Address2 and
            // Employers_address_2, so in the result they sit far from these columns.
            if (colHash.Contains("Employee_Street_Addresses"))
            {
                 sSql = sSql + @"a.[Employee_Street_Addresses], ";
            }
            if (colHash.Contains("ALE_Street_Addresses"))
            {
                 sSql = sSql + @"a.[ALE_Street_Addresses], ";
            }
            // Employee_City_town_ ends in lowercase "town_", while the ALE city check further down
            // uses "Town_". Because the set compares case-sensitively, each literal must match the
            // reported name character for character.
            if (colHash.Contains("Employee_City_town_"))
            {
                 sSql = sSql + @"a.[Employee_City_town_], ";
            }
            if (colHash.Contains("Employee_State_Province_"))
            {
                 sSql = sSql + @"a.[Employee_State_Province_], ";
            }
            if (colHash.Contains("Employee_Country_"))
            {
                 sSql = sSql + @"a.[Employee_Country_], ";
            }
            if (colHash.Contains("Employee_ZIP_Foreign_Code_"))
            {
                 sSql = sSql + @"a.[Employee_ZIP_Foreign_Code_], ";
            }
            // Employer_EIN_ is paired with Employer_EIN__enc in the same way as the employee SSN.
            // The double underscore comes from adding "_enc" to a name that already ends in an
            // underscore: "Employer_EIN_" + "_enc" gives "Employer_EIN__enc".
            if (colHash.Contains("Employer_EIN_"))
            {
                sSql = sSql + @"a.[Employer_EIN_], ";
                sSql = sSql + @"a.[Employer_EIN__enc], ";
            }
            if (colHash.Contains("ALE_City_Town_"))
            {
                 sSql = sSql + @"a.[ALE_City_Town_], ";
            }
            // ALE_State_province_ uses lowercase "province_", while Employee_State_Province_ above
            // uses "Province_". These are different keys for the case-sensitive set, so each must
            // be reported with its own casing to be selected.
            if (colHash.Contains("ALE_State_province_"))
            {
                 sSql = sSql + @"a.[ALE_State_province_], ";
            }
            if (colHash.Contains("ALE_Country_"))
            {
                 sSql = sSql + @"a.[ALE_Country_], ";
            }
            if (colHash.Contains("ALE_ZIP_Foreign_"))
            {
                 sSql = sSql + @"a.[ALE_ZIP_Foreign_], ";
            }
            if (colHash.Contains("Plan_start_month_fmt_"))
            {
                 sSql = sSql + @"a.[Plan_start_month_fmt_], ";
            }
            // The all-year entry _12months_Offer_Coverage_ is checked before the monthly coverage
            // names. When all thirteen are reported, they occupy consecutive positions in the
            // result: the all-year column first, then January through December.
            if (colHash.Contains("_12months_Offer_Coverage_"))
            {
                 sSql = sSql + @"a.[_12months_Offer_Coverage_], ";
            }
            if (colHash.Contains("Jan_Coverage_"))
            {
                 sSql = sSql + @"a.[Jan_Coverage_], ";
            }
            if (colHash.Contains("Feb_Coverage_"))
            {
                 sSql = sSql + @"a.[Feb_Coverage_], ";
            }
            if (colHash.Contains("Mar_Coverage_"))
            {
                 sSql = sSql + @"a.[Mar_Coverage_], ";
            }
            if (colHash.Contains("Apr_Coverage_"))
            {
                 sSql = sSql + @"a.[Apr_Coverage_], ";
            }
            if (colHash.Contains("May_Coverage_"))
            {
                 sSql = sSql + @"a.[May_Coverage_], ";
            }
            if (colHash.Contains("Jun_Coverage_"))
            {
                 sSql = sSql + @"a.[Jun_Coverage_], ";
            }
            if (colHash.Contains("Jul_Coverage_"))
            {
                 sSql = sSql + @"a.[Jul_Coverage_], ";
            }
            if (colHash.Contains("Aug_Coverage_"))
            {
                 sSql = sSql + @"a.[Aug_Coverage_], ";
            }
            // The September name here is "Sept_Coverage_", not "Sep_". The same "Sept" form is
            // used for Employee_Contr_Sept_ and Section_4980H_Sept_, while the numbered sets
            // further down use "Sep" (for example Sep7_), so the two spellings cannot be swapped.
            if (colHash.Contains("Sept_Coverage_"))
            {
                 sSql = sSql + @"a.[Sept_Coverage_], ";
            }
            if (colHash.Contains("Oct_Coverage_"))
            {
                 sSql = sSql + @"a.[Oct_Coverage_], ";
            }
            if (colHash.Contains("Nov_Coverage_"))
            {
                 sSql = sSql + @"a.[Nov_Coverage_], ";
            }
            if (colHash.Contains("Dec_Coverage_"))
            {
                 sSql = sSql + @"a.[Dec_Coverage_], ";
            }
            // The employee contribution checks mirror the coverage run: a 12Months column, then
            // one per month in calendar order. Each check is independent, so reporting only some
            // months selects only those, and a consumer cannot assume all thirteen columns are
            // present.
            if (colHash.Contains("Employee_Contr_12Months_"))
            {
                 sSql = sSql + @"a.[Employee_Contr_12Months_], ";
            }
            if (colHash.Contains("Employee_Contr_Jan_"))
            {
                 sSql = sSql + @"a.[Employee_Contr_Jan_], ";
            }
            if (colHash.Contains("Employee_Contr_Feb_"))
            {
                 sSql = sSql + @"a.[Employee_Contr_Feb_], ";
            }
            if (colHash.Contains("Employee_Contr_Mar_"))
            {
                 sSql = sSql + @"a.[Employee_Contr_Mar_], ";
            }
            if (colHash.Contains("Employee_Contr_Apr_"))
            {
                 sSql = sSql + @"a.[Employee_Contr_Apr_], ";
            }
            if (colHash.Contains("Employee_Contr_May_"))
            {
                 sSql = sSql + @"a.[Employee_Contr_May_], ";
            }
            if (colHash.Contains("Employee_Contr_Jun_"))
            {
                 sSql = sSql + @"a.[Employee_Contr_Jun_], ";
            }
            if (colHash.Contains("Employee_Contr_Jul_"))
            {
                 sSql = sSql + @"a.[Employee_Contr_Jul_], ";
            }
            if (colHash.Contains("Employee_Contr_Aug_"))
            {
                 sSql = sSql + @"a.[Employee_Contr_Aug_], ";
            }
            if (colHash.Contains("Employee_Contr_Sept_"))
            {
                 sSql = sSql + @"a.[Employee_Contr_Sept_], ";
            }
            if (colHash.Contains("Employee_Contr_Oct_"))
            {
                 sSql = sSql + @"a.[Employee_Contr_Oct_], ";
            }
            if (colHash.Contains("Employee_Contr_Nov_"))
            {
                 sSql = sSql + @"a.[Employee_Contr_Nov_], ";
            }
            if (colHash.Contains("Employee_Contr_Dec_"))
            {
                 sSql = sSql + @"a.[Employee_Contr_Dec_], ";
            }
            // Safe_Habor_Other_Relieve_ is looked up by exactly this spelling. A reported name
            // that differs in any character does not match, and the column is omitted without
            // error.
            if (colHash.Contains("Safe_Habor_Other_Relieve_"))
            {
                 sSql = sSql + @"a.[Safe_Habor_Other_Relieve_], ";
            }
            // The Section_4980H checks run January to December. No all-year Section_4980H name is
            // checked, unlike the Coverage and Employee_Contr runs, so this run adds at most
            // twelve columns.
            if (colHash.Contains("Section_4980H_Jan_"))
            {
                 sSql = sSql + @"a.[Section_4980H_Jan_], ";
            }
            if (colHash.Contains("Section_4980H_Feb_"))
            {
                 sSql = sSql + @"a.[Section_4980H_Feb_], ";
            }
            if (colHash.Contains("Section_4980H_Mar_"))
            {
                 sSql = sSql + @"a.[Section_4980H_Mar_], ";
            }
            if (colHash.Contains("Section_4980H_Apr_"))
            {
                 sSql = sSql + @"a.[Section_4980H_Apr_], ";
            }
            if (colHash.Contains("Section_4980H_May_"))
            {
                 sSql = sSql + @"a.[Section_4980H_May_], ";
            }
            if (colHash.Contains("Section_4980H_Jun_"))
            {
                 sSql = sSql + @"a.[Section_4980H_Jun_], ";
            }
            if (colHash.Contains("Section_4980H_Jul_"))
            {
                 sSql = sSql + @"a.[Section_4980H_Jul_], ";
            }
            if (colHash.Contains("Section_4980H_Aug_"))
            {
                 sSql = sSql + @"a.[Section_4980H_Aug_], ";
            }
            if (colHash.Contains("Section_4980H_Sept_"))
            {
                 sSql = sSql + @"a.[Section_4980H_Sept_], ";
            }
            if (colHash.Contains("Section_4980H_Oct_"))
            {
                 sSql = sSql + @"a.[Section_4980H_Oct_], ";
            }
            if (colHash.Contains("Section_4980H_Nov_"))
            {
                 sSql = sSql + @"a.[Section_4980H_Nov_], ";
            }
            if (colHash.Contains("Section_4980H_Dec_"))
            {
                 sSql = sSql + @"a.[Section_4980H_Dec_], ";
            }
            // ZIP_code_ is a separate single check. The monthly names that follow use "Zip" in
            // mixed case with full lowercase month names for january through july, and
            // abbreviations "aug", "sept", "oct", "nov" and "dec" for the rest.
            if (colHash.Contains("ZIP_code_"))
            {
                 sSql = sSql + @"a.[ZIP_code_], ";
            }
            if (colHash.Contains("Zip_code_january_"))
            {
                 sSql = sSql + @"a.[Zip_code_january_], ";
            }
            if (colHash.Contains("Zip_code_february_"))
            {
                 sSql = sSql + @"a.[Zip_code_february_], ";
            }
            if (colHash.Contains("Zip_code_march_"))
            {
                 sSql = sSql + @"a.[Zip_code_march_], ";
            }
            if (colHash.Contains("Zip_code_april_"))
            {
                 sSql = sSql + @"a.[Zip_code_april_], ";
            }
            if (colHash.Contains("Zip_code_may_"))
            {
                 sSql = sSql + @"a.[Zip_code_may_], ";
            }
            if (colHash.Contains("Zip_code_june_"))
            {
                 sSql = sSql + @"a.[Zip_code_june_], ";
            }
            if (colHash.Contains("Zip_code_july_"))
            {
                 sSql = sSql + @"a.[Zip_code_july_], ";
            }
            if (colHash.Contains("Zip_code_aug_"))
            {
                 sSql = sSql + @"a.[Zip_code_aug_], ";
            }
            if (colHash.Contains("Zip_code_sept_"))
            {
                 sSql = sSql + @"a.[Zip_code_sept_], ";
            }
            if (colHash.Contains("Zip_code_oct_"))
            {
                 sSql = sSql + @"a.[Zip_code_oct_], ";
            }
            if (colHash.Contains("Zip_code_nov_"))
            {
                 sSql = sSql + @"a.[Zip_code_nov_], ";
            }
            if (colHash.Contains("Zip_code_dec_"))
            {
                 sSql = sSql + @"a.[Zip_code_dec_], ";
            }
            // Employee__Age_Jan_First_ has a double underscore after "Employee"; both the lookup
            // key and the bracketed column carry it.
            if (colHash.Contains("Employee__Age_Jan_First_"))
            {
                 sSql = sSql + @"a.[Employee__Age_Jan_First_], ";
            }
            // Emploee_Street_Address2 is matched exactly as written, so the reported name must use
            // this same spelling for the column to be selected.
            if (colHash.Contains("Emploee_Street_Address2"))
            {
                 sSql = sSql + @"a.[Emploee_Street_Address2], ";
            }
            // None of the contact and employer-detail checks from here to Employer_Tel_number_ has
            // an _enc companion, so each one adds exactly one column.
            if (colHash.Contains("Recipient_email_"))
            {
                 sSql = sSql + @"a.[Recipient_email_], ";
            }
            if (colHash.Contains("Recipient_phone_"))
            {
                 sSql = sSql + @"a.[Recipient_phone_], ";
            }
            if (colHash.Contains("Payer_email_"))
            {
                 sSql = sSql + @"a.[Payer_email_], ";
            }
            if (colHash.Contains("Employers_address_2"))
            {
                 sSql = sSql + @"a.[Employers_address_2], ";
            }
            if (colHash.Contains("Employees_suffix_"))
            {
                 sSql = sSql + @"a.[Employees_suffix_], ";
            }
            if (colHash.Contains("Employer_Tel_number_"))
            {
                 sSql = sSql + @"a.[Employer_Tel_number_], ";
            }
            // From here the checks cover numbered sets of columns with suffixes 1 to 13. This
            // first run handles suffix 7: its DOB pair, the month flags from Dec7_ down to Jan7_,
            // Covered_all_12_months7_, then last name, middle initial and first name, and finally
            // its SSN_TIN pair.
            if (colHash.Contains("Covered_DOB7_"))
            {
                sSql = sSql + @"a.[Covered_DOB7_], ";
                sSql = sSql + @"a.[Covered_DOB7__enc], ";
            }
            // The suffix 7 month checks run in reverse calendar order, so the month columns land
            // in the SELECT as Dec7_ first and Jan7_ last.
            if (colHash.Contains("Dec7_"))
            {
                 sSql = sSql + @"a.[Dec7_], ";
            }
            if (colHash.Contains("Nov7_"))
            {
                 sSql = sSql + @"a.[Nov7_], ";
            }
            if (colHash.Contains("Oct7_"))
            {
                 sSql = sSql + @"a.[Oct7_], ";
            }
            if (colHash.Contains("Sep7_"))
            {
                 sSql = sSql + @"a.[Sep7_], ";
            }
            if (colHash.Contains("Aug7_"))
            {
                 sSql = sSql + @"a.[Aug7_], ";
            }
            if (colHash.Contains("Jul7_"))
            {
                 sSql = sSql + @"a.[Jul7_], ";
            }
            if (colHash.Contains("Jun7_"))
            {
                 sSql = sSql + @"a.[Jun7_], ";
            }
            if (colHash.Contains("May7_"))
            {
                 sSql = sSql + @"a.[May7_], ";
            }
            if (colHash.Contains("Apr7_"))
            {
                 sSql = sSql + @"a.[Apr7_], ";
            }
            if (colHash.Contains("Mar7_"))
            {
                 sSql = sSql + @"a.[Mar7_], ";
            }
            if (colHash.Contains("Feb7_"))
            {
                 sSql = sSql + @"a.[Feb7_], ";
            }
            if (colHash.Contains("Jan7_"))
            {
                 sSql = sSql + @"a.[Jan7_], ";
            }
            // For suffix 7 the all-year flag comes after Jan7_; for suffixes 8 and 9 further down
            // it comes before Jan. Each all-year flag is an ordinary optional column, selected
            // only when reported.
            if (colHash.Contains("Covered_all_12_months7_"))
            {
                 sSql = sSql + @"a.[Covered_all_12_months7_], ";
            }
            if (colHash.Contains("Covered_LastName7_"))
            {
                 sSql = sSql + @"a.[Covered_LastName7_], ";
            }
            if (colHash.Contains("Covered_MiddleInitial7_"))
            {
                 sSql = sSql + @"a.[Covered_MiddleInitial7_], ";
            }
            if (colHash.Contains("Covered_FirstName7_"))
            {
                 sSql = sSql + @"a.[Covered_FirstName7_], ";
            }
            // The SSN_TIN7_ check adds two columns, like the DOB check at the start of suffix 7.
            // With every suffix 7 name reported, this run adds 2 + 12 + 1 + 3 + 2 = 20 columns.
            if (colHash.Contains("Covered_SSN_TIN7_"))
            {
                sSql = sSql + @"a.[Covered_SSN_TIN7_], ";
                sSql = sSql + @"a.[Covered_SSN_TIN7__enc], ";
            }
            // The DOB pairs for suffixes 13 down to 8 are checked together here, each adding two
            // columns. With all six reported, this stretch adds twelve columns.
            if (colHash.Contains("Covered_DOB13_"))
            {
                sSql = sSql + @"a.[Covered_DOB13_], ";
                sSql = sSql + @"a.[Covered_DOB13__enc], ";
            }
            if (colHash.Contains("Covered_DOB12_"))
            {
                sSql = sSql + @"a.[Covered_DOB12_], ";
                sSql = sSql + @"a.[Covered_DOB12__enc], ";
            }
            if (colHash.Contains("Covered_DOB11_"))
            {
                sSql = sSql + @"a.[Covered_DOB11_], ";
                sSql = sSql + @"a.[Covered_DOB11__enc], ";
            }
            if (colHash.Contains("Covered_DOB10_"))
            {
                sSql = sSql + @"a.[Covered_DOB10_], ";
                sSql = sSql + @"a.[Covered_DOB10__enc], ";
            }
            if (colHash.Contains("Covered_DOB9_"))
            {
                sSql = sSql + @"a.[Covered_DOB9_], ";
                sSql = sSql + @"a.[Covered_DOB9__enc], ";
            }
            if (colHash.Contains("Covered_DOB8_"))
            {
                sSql = sSql + @"a.[Covered_DOB8_], ";
                sSql = sSql + @"a.[Covered_DOB8__enc], ";
            }
            // The suffix 13 month flags are not in calendar order and are mixed with suffix 12
            // ones: Jun12_ sits between Jul13_ and Apr13_. Because the result follows these
            // blocks, the month columns of a single suffix need not be contiguous.
            if (colHash.Contains("Mar13_"))
            {
                 sSql = sSql + @"a.[Mar13_], ";
            }
            if (colHash.Contains("Jun13_"))
            {
                 sSql = sSql + @"a.[Jun13_], ";
            }
            if (colHash.Contains("May13_"))
            {
                 sSql = sSql + @"a.[May13_], ";
            }
            if (colHash.Contains("Dec13_"))
            {
                 sSql = sSql + @"a.[Dec13_], ";
            }
            if (colHash.Contains("Nov13_"))
            {
                 sSql = sSql + @"a.[Nov13_], ";
            }
            if (colHash.Contains("Oct13_"))
            {
                 sSql = sSql + @"a.[Oct13_], ";
            }
            if (colHash.Contains("Sep13_"))
            {
                 sSql = sSql + @"a.[Sep13_], ";
            }
            if (colHash.Contains("Aug13_"))
            {
                 sSql = sSql + @"a.[Aug13_], ";
            }
            if (colHash.Contains("Jul13_"))
            {
                 sSql = sSql + @"a.[Jul13_], ";
            }
            // Jun12_ is checked here, ahead of the other suffix 12 flags that start with May12_.
            // Moving this block changes where Jun12_ lands in the select list.
            if (colHash.Contains("Jun12_"))
            {
                 sSql = sSql + @"a.[Jun12_], ";
            }
            if (colHash.Contains("Apr13_"))
            {
                 sSql = sSql + @"a.[Apr13_], ";
            }
            if (colHash.Contains("Feb13_"))
            {
                 sSql = sSql + @"a.[Feb13_], ";
            }
            // Covered_all_12_months13_ is checked between Feb13_ and Jan13_. With every name
            // reported, suffix 13 yields twelve month columns plus this one.
            if (colHash.Contains("Covered_all_12_months13_"))
            {
                 sSql = sSql + @"a.[Covered_all_12_months13_], ";
            }
            if (colHash.Contains("Jan13_"))
            {
                 sSql = sSql + @"a.[Jan13_], ";
            }
            if (colHash.Contains("May12_"))
            {
                 sSql = sSql + @"a.[May12_], ";
            }
            if (colHash.Contains("Dec12_"))
            {
                 sSql = sSql + @"a.[Dec12_], ";
            }
            if (colHash.Contains("Nov12_"))
            {
                 sSql = sSql + @"a.[Nov12_], ";
            }
            if (colHash.Contains("Oct12_"))
            {
                 sSql = sSql + @"a.[Oct12_], ";
            }
            if (colHash.Contains("Sep12_"))
            {
                 sSql = sSql + @"a.[Sep12_], ";
            }
            if (colHash.Contains("Aug12_"))
            {
                 sSql = sSql + @"a.[Aug12_], ";
            }
            if (colHash.Contains("Jul12_"))
            {
                 sSql = sSql + @"a.[Jul12_], ";
            }
            if (colHash.Contains("Apr12_"))
            {
                 sSql = sSql + @"a.[Apr12_], ";
            }
            if (colHash.Contains("Mar12_"))
            {
                 sSql = sSql + @"a.[Mar12_], ";
            }
            if (colHash.Contains("Feb12_"))
            {
                 sSql = sSql + @"a.[Feb12_], ";
            }
            if (colHash.Contains("Covered_all_12_months12_"))
            {
                 sSql = sSql + @"a.[Covered_all_12_months12_], ";
            }
            if (colHash.Contains("Jan12_"))
            {
                 sSql = sSql + @"a.[Jan12_], ";
            }
            // Suffix 11 follows the same mixed pattern as suffixes 13 and 12, starting with May11_
            // and then running Dec11_ down to Jun11_, before a suffix 10 name interrupts it.
            if (colHash.Contains("May11_"))
            {
                 sSql = sSql + @"a.[May11_], ";
            }
            if (colHash.Contains("Dec11_"))
            {
                 sSql = sSql + @"a.[Dec11_], ";
            }
            if (colHash.Contains("Nov11_"))
            {
                 sSql = sSql + @"a.[Nov11_], ";
            }
            if (colHash.Contains("Oct11_"))
            {
                 sSql = sSql + @"a.[Oct11_], ";
            }
            if (colHash.Contains("Sep11_"))
            {
                 sSql = sSql + @"a.[Sep11_], ";
            }
            if (colHash.Contains("Aug11_"))
            {
                 sSql = sSql + @"a.[Aug11_], ";
            }
            if (colHash.Contains("Jul11_"))
            {
                 sSql = sSql + @"a.[Jul11_], ";
            }
            if (colHash.Contains("Jun11_"))
            {
                 sSql = sSql + @"a.[Jun11_], ";
            }
            // May10_ belongs with the suffix 10 flags that start at Dec10_, but it is checked here
            // among the suffix 11 names, between Jun11_ and Apr11_.
            if (colHash.Contains("May10_"))
            {
                 sSql = sSql + @"a.[May10_], ";
            }
            if (colHash.Contains("Apr11_"))
            {
                 sSql = sSql + @"a.[Apr11_], ";
            }
            if (colHash.Contains("Mar11_"))
            {
                 sSql = sSql + @"a.[Mar11_], ";
            }
            if (colHash.Contains("Feb11_"))
            {
                 sSql = sSql + @"a.[Feb11_], ";
            }
            if (colHash.Contains("Covered_all_12_months11_"))
            {
                 sSql = sSql + @"a.[Covered_all_12_months11_], ";
            }
            // With all names reported, suffix 11 still produces all twelve months plus
            // Covered_all_12_months11_; only their positions in the result are scattered.
            if (colHash.Contains("Jan11_"))
            {
                 sSql = sSql + @"a.[Jan11_], ";
            }
            // The rest of the suffix 10 run goes from Dec10_ down to Jun10_, then Apr10_, Mar10_,
            // Feb10_, the all-year flag and Jan10_. Together with May10_ above, that makes twelve
            // months.
            if (colHash.Contains("Dec10_"))
            {
                 sSql = sSql + @"a.[Dec10_], ";
            }
            if (colHash.Contains("Nov10_"))
            {
                 sSql = sSql + @"a.[Nov10_], ";
            }
            if (colHash.Contains("Oct10_"))
            {
                 sSql = sSql + @"a.[Oct10_], ";
            }
            if (colHash.Contains("Sep10_"))
            {
                 sSql = sSql + @"a.[Sep10_], ";
            }
            if (colHash.Contains("Aug10_"))
            {
                 sSql = sSql + @"a.[Aug10_], ";
            }
            if (colHash.Contains("Jul10_"))
            {
                 sSql = sSql + @"a.[Jul10_], ";
            }
            if (colHash.Contains("Jun10_"))
            {
                 sSql = sSql + @"a.[Jun10_], ";
            }
            if (colHash.Contains("Apr10_"))
            {
                 sSql = sSql + @"a.[Apr10_], ";
            }
            if (colHash.Contains("Mar10_"))
            {
                 sSql = sSql + @"a.[Mar10_], ";
            }
            if (colHash.Contains("Feb10_"))
            {
                 sSql = sSql + @"a.[Feb10_], ";
            }
            if (colHash.Contains("Covered_all_12_months10_"))
            {
                 sSql = sSql + @"a.[Covered_all_12_months10_], ";
            }
            if (colHash.Contains("Jan10_"))
            {
                 sSql = sSql + @"a.[Jan10_], ";
            }
            // Suffixes 9 and 8 use a regular pattern: Dec down to Feb, then the all-year flag,
            // then Jan. For suffix 9 with all thirteen names reported, this run appends thirteen
            // consecutive columns.
            if (colHash.Contains("Dec9_"))
            {
                 sSql = sSql + @"a.[Dec9_], ";
            }
            if (colHash.Contains("Nov9_"))
            {
                 sSql = sSql + @"a.[Nov9_], ";
            }
            if (colHash.Contains("Oct9_"))
            {
                 sSql = sSql + @"a.[Oct9_], ";
            }
            if (colHash.Contains("Sep9_"))
            {
                 sSql = sSql + @"a.[Sep9_], ";
            }
            if (colHash.Contains("Aug9_"))
            {
                 sSql = sSql + @"a.[Aug9_], ";
            }
            if (colHash.Contains("Jul9_"))
            {
                 sSql = sSql + @"a.[Jul9_], ";
            }
            if (colHash.Contains("Jun9_"))
            {
                 sSql = sSql + @"a.[Jun9_], ";
            }
            if (colHash.Contains("May9_"))
            {
                 sSql = sSql + @"a.[May9_], ";
            }
            if (colHash.Contains("Apr9_"))
            {
                 sSql = sSql + @"a.[Apr9_], ";
            }
            if (colHash.Contains("Mar9_"))
            {
                 sSql = sSql + @"a.[Mar9_], ";
            }
            if (colHash.Contains("Feb9_"))
            {
                 sSql = sSql + @"a.[Feb9_], ";
            }
            if (colHash.Contains("Covered_all_12_months9_"))
            {
                 sSql = sSql + @"a.[Covered_all_12_months9_], ";
            }
            if (colHash.Contains("Jan9_"))
            {
                 sSql = sSql + @"a.[Jan9_], ";
            }
            // Suffix 8 repeats the suffix 9 pattern exactly with 8 in place of 9, so the two runs
            // produce column blocks of the same shape.
            if (colHash.Contains("Dec8_"))
            {
                 sSql = sSql + @"a.[Dec8_], ";
            }
            if (colHash.Contains("Nov8_"))
            {
                 sSql = sSql + @"a.[Nov8_], ";
            }
            if (colHash.Contains("Oct8_"))
            {
                 sSql = sSql + @"a.[Oct8_], ";
            }
            if (colHash.Contains("Sep8_"))
            {
                 sSql = sSql + @"a.[Sep8_], ";
            }
            if (colHash.Contains("Aug8_"))
            {
                 sSql = sSql + @"a.[Aug8_], ";
            }
            if (colHash.Contains("Jul8_"))
            {
                 sSql = sSql + @"a.[Jul8_], ";
            }
            if (colHash.Contains("Jun8_"))
            {
                 sSql = sSql + @"a.[Jun8_], ";
            }
            if (colHash.Contains("May8_"))
            {
                 sSql = sSql + @"a.[May8_], ";
            }
            if (colHash.Contains("Apr8_"))
            {
                 sSql = sSql + @"a.[Apr8_], ";
            }
            if (colHash.Contains("Mar8_"))
            {
                 sSql = sSql + @"a.[Mar8_], ";
            }
            if (colHash.Contains("Feb8_"))
            {
                 sSql = sSql + @"a.[Feb8_], ";
            }
            if (colHash.Contains("Covered_all_12_months8_"))
            {
                 sSql = sSql + @"a.[Covered_all_12_months8_], ";
            }
            if (colHash.Contains("Jan8_"))
            {
                 sSql = sSql + @"a.[Jan8_], ";
            }
            // Name columns for suffixes 13 down to 8 come as first name, middle initial, last name
            // for each suffix. Suffix 7 used the reverse order: last, middle, first. None of these
            // has an _enc companion.
            if (colHash.Contains("Covered_FirstName13_"))
            {
                 sSql = sSql + @"a.[Covered_FirstName13_], ";
            }
            if (colHash.Contains("Covered_MiddleInitial13_"))
            {
                 sSql = sSql + @"a.[Covered_MiddleInitial13_], ";
            }
            if (colHash.Contains("Covered_LastName13_"))
            {
                 sSql = sSql + @"a.[Covered_LastName13_], ";
            }
            if (colHash.Contains("Covered_FirstName12_"))
            {
                 sSql = sSql + @"a.[Covered_FirstName12_], ";
            }
            if (colHash.Contains("Covered_MiddleInitial12_"))
            {
                 sSql = sSql + @"a.[Covered_MiddleInitial12_], ";
            }
            if (colHash.Contains("Covered_LastName12_"))
            {
                 sSql = sSql + @"a.[Covered_LastName12_], ";
            }
            if (colHash.Contains("Covered_FirstName11_"))
            {
                 sSql = sSql + @"a.[Covered_FirstName11_], ";
            }
            if (colHash.Contains("Covered_MiddleInitial11_"))
            {
                 sSql = sSql + @"a.[Covered_MiddleInitial11_], ";
            }
            if (colHash.Contains("Covered_LastName11_"))
            {
                 sSql = sSql + @"a.[Covered_LastName11_], ";
            }
            if (colHash.Contains("Covered_FirstName10_"))
            {
                 sSql = sSql + @"a.[Covered_FirstName10_], ";
            }
            if (colHash.Contains("Covered_MiddleInitial10_"))
            {
                 sSql = sSql + @"a.[Covered_MiddleInitial10_], ";
            }
            if (colHash.Contains("Covered_LastName10_"))
            {
                 sSql = sSql + @"a.[Covered_LastName10_], ";
            }
            if (colHash.Contains("Covered_FirstName9_"))
            {
                 sSql = sSql + @"a.[Covered_FirstName9_], ";
            }
            if (colHash.Contains("Covered_MiddleInitial9_"))
            {
                 sSql = sSql + @"a.[Covered_MiddleInitial9_], ";
            }
            if (colHash.Contains("Covered_LastName9_"))
            {
                 sSql = sSql + @"a.[Covered_LastName9_], ";
            }
            if (colHash.Contains("Covered_FirstName8_"))
            {
                 sSql = sSql + @"a.[Covered_FirstName8_], ";
            }
            if (colHash.Contains("Covered_MiddleInitial8_"))
            {
                 sSql = sSql + @"a.[Covered_MiddleInitial8_], ";
            }
            if (colHash.Contains("Covered_LastName8_"))
            {
                 sSql = sSql + @"a.[Covered_LastName8_], ";
            }
            // The SSN_TIN pairs for the upper suffixes are checked in the order 13, 12, 10, 8, 11,
            // 9. Each adds the plain and the _enc column, so all six reported add twelve columns.
            if (colHash.Contains("Covered_SSN_TIN13_"))
            {
                sSql = sSql + @"a.[Covered_SSN_TIN13_], ";
                sSql = sSql + @"a.[Covered_SSN_TIN13__enc], ";
            }
            if (colHash.Contains("Covered_SSN_TIN12_"))
            {
                sSql = sSql + @"a.[Covered_SSN_TIN12_], ";
                sSql = sSql + @"a.[Covered_SSN_TIN12__enc], ";
            }
            if (colHash.Contains("Covered_SSN_TIN10_"))
            {
                sSql = sSql + @"a.[Covered_SSN_TIN10_], ";
                sSql = sSql + @"a.[Covered_SSN_TIN10__enc], ";
            }
            if (colHash.Contains("Covered_SSN_TIN8_"))
            {
                sSql = sSql + @"a.[Covered_SSN_TIN8_], ";
                sSql = sSql + @"a.[Covered_SSN_TIN8__enc], ";
            }
            if (colHash.Contains("Covered_SSN_TIN11_"))
            {
                sSql = sSql + @"a.[Covered_SSN_TIN11_], ";
                sSql = sSql + @"a.[Covered_SSN_TIN11__enc], ";
            }
            if (colHash.Contains("Covered_SSN_TIN9_"))
            {
                sSql = sSql + @"a.[Covered_SSN_TIN9_], ";
                sSql = sSql + @"a.[Covered_SSN_TIN9__enc], ";
            }
            // Suffixes 6 and 5 share one month order: Dec, Oct, Sep, Aug, Jul, Jun, May, Jan, Nov,
            // Feb, Apr, Mar, which is twelve checks each.
            if (colHash.Contains("Dec6_"))
            {
                 sSql = sSql + @"a.[Dec6_], ";
            }
            if (colHash.Contains("Oct6_"))
            {
                 sSql = sSql + @"a.[Oct6_], ";
            }
            if (colHash.Contains("Sep6_"))
            {
                 sSql = sSql + @"a.[Sep6_], ";
            }
            if (colHash.Contains("Aug6_"))
            {
                 sSql = sSql + @"a.[Aug6_], ";
            }
            if (colHash.Contains("Jul6_"))
            {
                 sSql = sSql + @"a.[Jul6_], ";
            }
            if (colHash.Contains("Jun6_"))
            {
                 sSql = sSql + @"a.[Jun6_], ";
            }
            if (colHash.Contains("May6_"))
            {
                 sSql = sSql + @"a.[May6_], ";
            }
            if (colHash.Contains("Jan6_"))
            {
                 sSql = sSql + @"a.[Jan6_], ";
            }
            if (colHash.Contains("Nov6_"))
            {
                 sSql = sSql + @"a.[Nov6_], ";
            }
            if (colHash.Contains("Feb6_"))
            {
                 sSql = sSql + @"a.[Feb6_], ";
            }
            if (colHash.Contains("Apr6_"))
            {
                 sSql = sSql + @"a.[Apr6_], ";
            }
            if (colHash.Contains("Mar6_"))
            {
                 sSql = sSql + @"a.[Mar6_], ";
            }
            // Suffix 5 repeats the suffix 6 sequence with 5 in place of 6. A month block added to
            // or removed from one run changes only that suffix's columns.
            if (colHash.Contains("Dec5_"))
            {
                 sSql = sSql + @"a.[Dec5_], ";
            }
            if (colHash.Contains("Oct5_"))
            {
                 sSql = sSql + @"a.[Oct5_], ";
            }
            if (colHash.Contains("Sep5_"))
            {
                 sSql = sSql + @"a.[Sep5_], ";
            }
            if (colHash.Contains("Aug5_"))
            {
                 sSql = sSql + @"a.[Aug5_], ";
            }
            if (colHash.Contains("Jul5_"))
            {
                 sSql = sSql + @"a.[Jul5_], ";
            }
            if (colHash.Contains("Jun5_"))
            {
                 sSql = sSql + @"a.[Jun5_], ";
            }
            if (colHash.Contains("May5_"))
            {
                 sSql = sSql + @"a.[May5_], ";
            }
            if (colHash.Contains("Jan5_"))
            {
                 sSql = sSql + @"a.[Jan5_], ";
            }
            if (colHash.Contains("Nov5_"))
            {
                 sSql = sSql + @"a.[Nov5_], ";
            }
            if (colHash.Contains("Feb5_"))
            {
                 sSql = sSql + @"a.[Feb5_], ";
            }
            if (colHash.Contains("Apr5_"))
            {
                 sSql = sSql + @"a.[Apr5_], ";
            }
            if (colHash.Contains("Mar5_"))
            {
                 sSql = sSql + @"a.[Mar5_], ";
            }
            // The all-year flags for suffixes 6 and 5 are checked only after both month runs. In
            // the result they therefore follow Mar5_, not their own month columns.
            if (colHash.Contains("Covered_all_12_months6_"))
            {
                 sSql = sSql + @"a.[Covered_all_12_months6_], ";
            }
            if (colHash.Contains("Covered_all_12_months5_"))
            {
                 sSql = sSql + @"a.[Covered_all_12_months5_], ";
            }
            // Suffix 4 differs from the suffix 6 order only in checking Nov4_ first, ahead of
            // Dec4_. Suffix 3 further down matches the suffix 6 order exactly.
            if (colHash.Contains("Nov4_"))
            {
                 sSql = sSql + @"a.[Nov4_], ";
            }
            if (colHash.Contains("Dec4_"))
            {
                 sSql = sSql + @"a.[Dec4_], ";
            }
            if (colHash.Contains("Oct4_"))
            {
                 sSql = sSql + @"a.[Oct4_], ";
            }
            if (colHash.Contains("Sep4_"))
            {
                 sSql = sSql + @"a.[Sep4_], ";
            }
            if (colHash.Contains("Aug4_"))
            {
                 sSql = sSql + @"a.[Aug4_], ";
            }
            if (colHash.Contains("Jul4_"))
            {
                 sSql = sSql + @"a.[Jul4_], ";
            }
            if (colHash.Contains("Jun4_"))
            {
                 sSql = sSql + @"a.[Jun4_], ";
            }
            if (colHash.Contains("May4_"))
            {
                 sSql = sSql + @"a.[May4_], ";
            }
            if (colHash.Contains("Jan4_"))
            {
                 sSql = sSql + @"a.[Jan4_], ";
            }
            if (colHash.Contains("Feb4_"))
            {
                 sSql = sSql + @"a.[Feb4_], ";
            }
            if (colHash.Contains("Apr4_"))
            {
                 sSql = sSql + @"a.[Apr4_], ";
            }
            if (colHash.Contains("Mar4_"))
            {
                 sSql = sSql + @"a.[Mar4_], ";
            }
            // The suffix 3 run checks all twelve months, with Nov3_ placed between Jan3_ and
            // Feb3_, as in suffixes 6 and 5.
            if (colHash.Contains("Dec3_"))
            {
                 sSql = sSql + @"a.[Dec3_], ";
            }
            if (colHash.Contains("Oct3_"))
            {
                 sSql = sSql + @"a.[Oct3_], ";
            }
            if (colHash.Contains("Sep3_"))
            {
                 sSql = sSql + @"a.[Sep3_], ";
            }
            if (colHash.Contains("Aug3_"))
            {
                 sSql = sSql + @"a.[Aug3_], ";
            }
            if (colHash.Contains("Jul3_"))
            {
                 sSql = sSql + @"a.[Jul3_], ";
            }
            if (colHash.Contains("Jun3_"))
            {
                 sSql = sSql + @"a.[Jun3_], ";
            }
            if (colHash.Contains("May3_"))
            {
                 sSql = sSql + @"a.[May3_], ";
            }
            if (colHash.Contains("Jan3_"))
            {
                 sSql = sSql + @"a.[Jan3_], ";
            }
            if (colHash.Contains("Nov3_"))
            {
                 sSql = sSql + @"a.[Nov3_], ";
            }
            if (colHash.Contains("Feb3_"))
            {
                 sSql = sSql + @"a.[Feb3_], ";
            }
            if (colHash.Contains("Apr3_"))
            {
                 sSql = sSql + @"a.[Apr3_], ";
            }
            if (colHash.Contains("Mar3_"))
            {
                 sSql = sSql + @"a.[Mar3_], ";
            }
            // As with suffixes 6 and 5, the all-year flags for 4 and 3 are checked after both
            // month runs, so they follow Mar3_ in the result.
            if (colHash.Contains("Covered_all_12_months4_"))
            {
                 sSql = sSql + @"a.[Covered_all_12_months4_], ";
            }
            if (colHash.Contains("Covered_all_12_months3_"))
            {
                 sSql = sSql + @"a.[Covered_all_12_months3_], ";
            }
            // Suffix 2 checks ten months here, from Dec2_ to Nov2_. Apr2_ and Feb2_ are checked
            // much later, after the suffix 1 months and Covered_all_12_months2_, so in the result
            // they are separated from the other suffix 2 month columns.
            if (colHash.Contains("Dec2_"))
            {
                 sSql = sSql + @"a.[Dec2_], ";
            }
            if (colHash.Contains("Oct2_"))
            {
                 sSql = sSql + @"a.[Oct2_], ";
            }
            if (colHash.Contains("Sep2_"))
            {
                 sSql = sSql + @"a.[Sep2_], ";
            }
            if (colHash.Contains("Aug2_"))
            {
                 sSql = sSql + @"a.[Aug2_], ";
            }
            if (colHash.Contains("Jul2_"))
            {
                 sSql = sSql + @"a.[Jul2_], ";
            }
            if (colHash.Contains("Jun2_"))
            {
                 sSql = sSql + @"a.[Jun2_], ";
            }
            if (colHash.Contains("May2_"))
            {
                 sSql = sSql + @"a.[May2_], ";
            }
            if (colHash.Contains("Mar2_"))
            {
                 sSql = sSql + @"a.[Mar2_], ";
            }
            if (colHash.Contains("Jan2_"))
            {
                 sSql = sSql + @"a.[Jan2_], ";
            }
            if (colHash.Contains("Nov2_"))
            {
                 sSql = sSql + @"a.[Nov2_], ";
            }
            // Suffix 1 checks ten months here, in the order Dec, Oct, Sep, Aug, Jul, Jun, May,
            // Apr, Mar, Jan. Nov1_ and Feb1_ are checked after Covered_all_12_months2_ and Apr2_.
            if (colHash.Contains("Dec1_"))
            {
                 sSql = sSql + @"a.[Dec1_], ";
            }
            if (colHash.Contains("Oct1_"))
            {
                 sSql = sSql + @"a.[Oct1_], ";
            }
            if (colHash.Contains("Sep1_"))
            {
                 sSql = sSql + @"a.[Sep1_], ";
            }
            if (colHash.Contains("Aug1_"))
            {
                 sSql = sSql + @"a.[Aug1_], ";
            }
            if (colHash.Contains("Jul1_"))
            {
                 sSql = sSql + @"a.[Jul1_], ";
            }
            if (colHash.Contains("Jun1_"))
            {
                 sSql = sSql + @"a.[Jun1_], ";
            }
            if (colHash.Contains("May1_"))
            {
                 sSql = sSql + @"a.[May1_], ";
            }
            if (colHash.Contains("Apr1_"))
            {
                 sSql = sSql + @"a.[Apr1_], ";
            }
            if (colHash.Contains("Mar1_"))
            {
                 sSql = sSql + @"a.[Mar1_], ";
            }
            if (colHash.Contains("Jan1_"))
            {
                 sSql = sSql + @"a.[Jan1_], ";
            }
            // From here the remaining suffix 1 and 2 checks alternate: the suffix 2 all-year flag,
            // Apr2_, Nov1_, Feb1_, the suffix 1 all-year flag, then Feb2_. With every name
            // reported, suffixes 1 and 2 each still end with twelve months and one all-year
            // column.
            if (colHash.Contains("Covered_all_12_months2_"))
            {
                 sSql = sSql + @"a.[Covered_all_12_months2_], ";
            }
            if (colHash.Contains("Apr2_"))
            {
                 sSql = sSql + @"a.[Apr2_], ";
            }
            if (colHash.Contains("Nov1_"))
            {
                 sSql = sSql + @"a.[Nov1_], ";
            }
            if (colHash.Contains("Feb1_"))
            {
                 sSql = sSql + @"a.[Feb1_], ";
            }
            if (colHash.Contains("Covered_all_12_months1_"))
            {
                 sSql = sSql + @"a.[Covered_all_12_months1_], ";
            }
            if (colHash.Contains("Feb2_"))
            {
                 sSql = sSql + @"a.[Feb2_], ";
            }
            // The DOB pairs for the lower suffixes are checked in the order 6, 4, 3, 2, 5, 1.
            // Counting the earlier ones, each suffix from 1 to 13 has one DOB check, and each
            // check adds two columns.
            if (colHash.Contains("Covered_DOB6_"))
            {
                sSql = sSql + @"a.[Covered_DOB6_], ";
                sSql = sSql + @"a.[Covered_DOB6__enc], ";
            }
            if (colHash.Contains("Covered_DOB4_"))
            {
                sSql = sSql + @"a.[Covered_DOB4_], ";
                sSql = sSql + @"a.[Covered_DOB4__enc], ";
            }
            if (colHash.Contains("Covered_DOB3_"))
            {
                sSql = sSql + @"a.[Covered_DOB3_], ";
                sSql = sSql + @"a.[Covered_DOB3__enc], ";
            }
            if (colHash.Contains("Covered_DOB2_"))
            {
                sSql = sSql + @"a.[Covered_DOB2_], ";
                sSql = sSql + @"a.[Covered_DOB2__enc], ";
            }
            if (colHash.Contains("Covered_DOB5_"))
            {
                sSql = sSql + @"a.[Covered_DOB5_], ";
                sSql = sSql + @"a.[Covered_DOB5__enc], ";
            }
            if (colHash.Contains("Covered_DOB1_"))
            {
                sSql = sSql + @"a.[Covered_DOB1_], ";
                sSql = sSql + @"a.[Covered_DOB1__enc], ";
            }
            // The SSN_TIN pairs for suffixes 6, 4, 2, 5, 3, 1 complete the set begun with suffix 7
            // and the upper suffixes. Every SSN_TIN check in this method adds its _enc companion.
            if (colHash.Contains("Covered_SSN_TIN6_"))
            {
                sSql = sSql + @"a.[Covered_SSN_TIN6_], ";
                sSql = sSql + @"a.[Covered_SSN_TIN6__enc], ";
            }
            if (colHash.Contains("Covered_SSN_TIN4_"))
            {
                sSql = sSql + @"a.[Covered_SSN_TIN4_], ";
                sSql = sSql + @"a.[Covered_SSN_TIN4__enc], ";
            }
            if (colHash.Contains("Covered_SSN_TIN2_"))
            {
                sSql = sSql + @"a.[Covered_SSN_TIN2_], ";
                sSql = sSql + @"a.[Covered_SSN_TIN2__enc], ";
            }
            if (colHash.Contains("Covered_SSN_TIN5_"))
            {
                sSql = sSql + @"a.[Covered_SSN_TIN5_], ";
                sSql = sSql + @"a.[Covered_SSN_TIN5__enc], ";
            }
            if (colHash.Contains("Covered_SSN_TIN3_"))
            {
                sSql = sSql + @"a.[Covered_SSN_TIN3_], ";
                sSql = sSql + @"a.[Covered_SSN_TIN3__enc], ";
            }
            if (colHash.Contains("Covered_SSN_TIN1_"))
            {
                sSql = sSql + @"a.[Covered_SSN_TIN1_], ";
                sSql = sSql + @"a.[Covered_SSN_TIN1__enc], ";
            }
            // The name checks for suffixes 1 to 6 follow no fixed order within a suffix.
            // Covered_MiddleInitial1_ is checked first, while Covered_LastName1_ and
            // Covered_FirstName1_ come last, just before Covered_individuals_.
            if (colHash.Contains("Covered_MiddleInitial1_"))
            {
                 sSql = sSql + @"a.[Covered_MiddleInitial1_], ";
            }
            if (colHash.Contains("Covered_LastName3_"))
            {
                 sSql = sSql + @"a.[Covered_LastName3_], ";
            }
            if (colHash.Contains("Covered_LastName2_"))
            {
                 sSql = sSql + @"a.[Covered_LastName2_], ";
            }
            if (colHash.Contains("Covered_LastName6_"))
            {
                 sSql = sSql + @"a.[Covered_LastName6_], ";
            }
            if (colHash.Contains("Covered_MiddleInitial6_"))
            {
                 sSql = sSql + @"a.[Covered_MiddleInitial6_], ";
            }
            if (colHash.Contains("Covered_FirstName6_"))
            {
                 sSql = sSql + @"a.[Covered_FirstName6_], ";
            }
            if (colHash.Contains("Covered_FirstName5_"))
            {
                 sSql = sSql + @"a.[Covered_FirstName5_], ";
            }
            if (colHash.Contains("Covered_MiddleInitial5_"))
            {
                 sSql = sSql + @"a.[Covered_MiddleInitial5_], ";
            }
            if (colHash.Contains("Covered_LastName5_"))
            {
                 sSql = sSql + @"a.[Covered_LastName5_], ";
            }
            if (colHash.Contains("Covered_FirstName4_"))
            {
                 sSql = sSql + @"a.[Covered_FirstName4_], ";
            }
            if (colHash.Contains("Covered_MiddleInitial4_"))
            {
                 sSql = sSql + @"a.[Covered_MiddleInitial4_], ";
            }
            if (colHash.Contains("Covered_LastName4_"))
            {
                 sSql = sSql + @"a.[Covered_LastName4_], ";
            }
            if (colHash.Contains("Covered_FirstName3_"))
            {
                 sSql = sSql + @"a.[Covered_FirstName3_], ";
            }
            if (colHash.Contains("Covered_MiddleInitial3_"))
            {
                 sSql = sSql + @"a.[Covered_MiddleInitial3_], ";
            }
            if (colHash.Contains("Covered_FirstName2_"))
            {
                 sSql = sSql + @"a.[Covered_FirstName2_], ";
            }
            if (colHash.Contains("Covered_MiddleInitial2_"))
            {
                 sSql = sSql + @"a.[Covered_MiddleInitial2_], ";
            }
            if (colHash.Contains("Covered_LastName1_"))
            {
                 sSql = sSql + @"a.[Covered_LastName1_], ";
            }
            if (colHash.Contains("Covered_FirstName1_"))
            {
                 sSql = sSql + @"a.[Covered_FirstName1_], ";
            }
            // This is the last optional check. Whatever was appended last, sSql now ends with ",
            // ", because every fragment ends that way.
            if (colHash.Contains("Covered_individuals_"))
            {
                 sSql = sSql + @"a.[Covered_individuals_], ";
            }

            // Removes the final ", ". sSql always holds at least "SELECT a.[Id], ", so its length
            // is at least 15 and Substring cannot go out of range. Example: "SELECT a.[Id],
            // a.[Void_], " (26 characters) becomes "SELECT a.[Id], a.[Void_]" (24 characters).
            // With nothing reported, the result is "SELECT a.[Id]".
            sSql = sSql.Substring(0, sSql.Length - 2);
            // sFrom starts with a space, so the trimmed list and the FROM clause stay separated.
            // Example result: "SELECT a.[Id], a.[Void_] FROM [Forms2020].[1095-C] a INNER JOIN
            // @rows b ON a.[Id] = b.Id".
            string sLast = sSql + sFrom + sJoin;

            // Only SQL text is returned, and @rows is the only parameter it names. Running the
            // statement and binding @rows happen outside this method.
            return sLast;
        }
    }
}
