/*
 * Builds the text of one T-SQL UPDATE ... FROM statement that copies column values from the rows
 * of @rows into [Forms2020].[1095-C], matching rows on Id. GetUpdateSql asks
 * GetTableParameterColumnNames for the names tied to "Forms2020" and "1095-C_tbl" and copies them
 * into a set. It then walks a fixed sequence of column-name checks and adds an assignment for each
 * name the set contains. Some checks add a second assignment for a companion "__enc" column. The
 * method only returns the string; running it and supplying @rows are left to the caller.
 */
using System;
using System.Collections.Generic;
using System.Data.Common;
using System.Linq;
using DorbeVo;

namespace RalriTo.Forms2020 {
	public partial class _1095_C_DatabaseOperations : IDatabaseOperations {
		#region Update
		private string GetUpdateSql() {
			// The lookup is keyed by the literal names "Forms2020" and "1095-C_tbl", which are not
			// the [1095-C] table written into the FROM clause. Its result is enumerated once, into
			// the set below, and from then on it only decides which of the fixed assignments are
			// kept.
			var ColumnNames = GetTableParameterColumnNames(
				"Forms2020",
				"1095-C_tbl"
				);

			// Copying the names into a HashSet turns each of the several hundred Contains tests
			// below into a hash lookup instead of a scan. The default string comparer is ordinal
			// and case-sensitive. A reported "void_", for example, would not match the "Void_"
			// test, and that column would be left out of the statement.
			var columnSet = new HashSet<string>();

			// If the lookup reports a name more than once, Add leaves the set unchanged on the
			// repeats. Each matched name therefore still yields its assignment only once.
			foreach (var x in ColumnNames) {
				columnSet.Add(x);
			}

			// The SET clause is grown by concatenation. Every fragment appended below ends in ",
			// ", so the final separator can be cut off in one step at the end instead of deciding
			// per column whether a comma is needed.
			string line = "UPDATE a SET ";
			// fromLine starts with a space so it joins the trimmed SET list cleanly, and ends with
			// a space so onLine can follow directly. In T-SQL's UPDATE alias ... FROM form, "a"
			// refers to the [1095-C] table bound in the FROM clause and "b" to the joined @rows.
			// The batch that runs this text must provide @rows with an Id column and every b
			// column the SET list names.
			string fromLine = " FROM [Forms2020].[1095-C] a INNER JOIN @rows b ";
			// Because the join is inner, target rows whose Id is absent from @rows are left
			// untouched, and @rows entries whose Id matches no target row change nothing. In SQL
			// Server, if @rows held two rows with the same Id, the target row would take values
			// from only one of them, with no defined choice. Id should therefore be unique within
			// @rows.
			string onLine = "ON a.[Id] = b.Id";


			// Each check follows one pattern: when the name is in the set, append "a.[Name] =
			// b.[Name], ". Every column name written into the statement comes from these literals,
			// and the set only selects among them. The checks run in a fixed order unrelated to
			// the lookup's order. That is harmless, because every right-hand side reads only from
			// b, so the assignments do not depend on one another.
			if (columnSet.Contains("Corrected_")) {
				// Corrected_ is the first test. Whenever the lookup reports it, the SET list opens
				// with this assignment directly after "UPDATE a SET ".
				line += "a.[Corrected_] = b.[Corrected_], ";
			}
			// Worked case: with a lookup result of {"Void_", "Employee_SSN_"}, the Corrected_ test
			// fails and this block appends "a.[Void_] = b.[Void_], ". The Employee_SSN_ block
			// below then appends its two assignments. Before trimming, line holds the prefix plus
			// three comma-terminated assignments.
			if (columnSet.Contains("Void_")) {
				line += "a.[Void_] = b.[Void_], ";
			}
			// The employee name parts are tested separately. A lookup reporting only
			// Employee_Last_name_ updates that column and leaves the first and middle name columns
			// of the matched [1095-C] rows as they were.
			if (columnSet.Contains("Employee_First_name_")) {
				line += "a.[Employee_First_name_] = b.[Employee_First_name_], ";
			}
			if (columnSet.Contains("Employee_Middle_name_")) {
				line += "a.[Employee_Middle_name_] = b.[Employee_Middle_name_], ";
			}
			if (columnSet.Contains("Employee_Last_name_")) {
				line += "a.[Employee_Last_name_] = b.[Employee_Last_name_], ";
			}
			// One test on Employee_SSN_ emits two assignments: the named column and
			// Employee_SSN__enc. The __enc name is never looked up in the set. Whenever
			// Employee_SSN_ is reported, both [1095-C] and @rows must also carry
			// Employee_SSN__enc, or the server rejects the whole statement with an invalid column
			// name error.
			if (columnSet.Contains("Employee_SSN_")) {
				line += "a.[Employee_SSN_] = b.[Employee_SSN_], ";
				line += "a.[Employee_SSN__enc] = b.[Employee_SSN__enc], ";
			}
			// From here, one-line blocks add exactly one assignment each. For example, with
			// "ALE_Name" reported, line grows by the 29 characters of "a.[ALE_Name] =
			// b.[ALE_Name], ".
			if (columnSet.Contains("ALE_Name")) {
				line += "a.[ALE_Name] = b.[ALE_Name], ";
			}
			if (columnSet.Contains("Employee_Street_Addresses")) {
				line += "a.[Employee_Street_Addresses] = b.[Employee_Street_Addresses], ";
			}
			if (columnSet.Contains("ALE_Street_Addresses")) {
				line += "a.[ALE_Street_Addresses] = b.[ALE_Street_Addresses], ";
			}
			if (columnSet.Contains("Employee_City_town_")) {
				line += "a.[Employee_City_town_] = b.[Employee_City_town_], ";
			}
			if (columnSet.Contains("Employee_State_Province_")) {
				line += "a.[Employee_State_Province_] = b.[Employee_State_Province_], ";
			}
			if (columnSet.Contains("Employee_Country_")) {
				line += "a.[Employee_Country_] = b.[Employee_Country_], ";
			}
			if (columnSet.Contains("Employee_ZIP_Foreign_Code_")) {
				line += "a.[Employee_ZIP_Foreign_Code_] = b.[Employee_ZIP_Foreign_Code_], ";
			}
			// Employer_EIN_ follows the same two-assignment rule as Employee_SSN_.
			// Employer_EIN__enc is written into the statement without its own set check, so it
			// must exist on both sides whenever Employer_EIN_ is reported.
			if (columnSet.Contains("Employer_EIN_")) {
				line += "a.[Employer_EIN_] = b.[Employer_EIN_], ";
				line += "a.[Employer_EIN__enc] = b.[Employer_EIN__enc], ";
			}
			if (columnSet.Contains("ALE_City_Town_")) {
				line += "a.[ALE_City_Town_] = b.[ALE_City_Town_], ";
			}
			if (columnSet.Contains("ALE_State_province_")) {
				line += "a.[ALE_State_province_] = b.[ALE_State_province_], ";
			}
			if (columnSet.Contains("ALE_Country_")) {
				line += "a.[ALE_Country_] = b.[ALE_Country_], ";
			}
			if (columnSet.Contains("ALE_ZIP_Foreign_")) {
				line += "a.[ALE_ZIP_Foreign_] = b.[ALE_ZIP_Foreign_], ";
			}
			// Names are matched exactly as written, including trailing underscores. A reported
			// "Plan_start_month_fmt" without the final underscore would not select this block.
			if (columnSet.Contains("Plan_start_month_fmt_")) {
				line += "a.[Plan_start_month_fmt_] = b.[Plan_start_month_fmt_], ";
			}
			// _12months_Offer_Coverage_ and the month-prefixed coverage columns that follow are
			// each tested on their own. Reporting only some months gives a SET list with just
			// those months, and the other month columns of the matched rows keep their stored
			// values.
			if (columnSet.Contains("_12months_Offer_Coverage_")) {
				line += "a.[_12months_Offer_Coverage_] = b.[_12months_Offer_Coverage_], ";
			}
			if (columnSet.Contains("Jan_Coverage_")) {
				line += "a.[Jan_Coverage_] = b.[Jan_Coverage_], ";
			}
			if (columnSet.Contains("Feb_Coverage_")) {
				line += "a.[Feb_Coverage_] = b.[Feb_Coverage_], ";
			}
			if (columnSet.Contains("Mar_Coverage_")) {
				line += "a.[Mar_Coverage_] = b.[Mar_Coverage_], ";
			}
			if (columnSet.Contains("Apr_Coverage_")) {
				line += "a.[Apr_Coverage_] = b.[Apr_Coverage_], ";
			}
			if (columnSet.Contains("May_Coverage_")) {
				line += "a.[May_Coverage_] = b.[May_Coverage_], ";
			}
			if (columnSet.Contains("Jun_Coverage_")) {
				line += "a.[Jun_Coverage_] = b.[Jun_Coverage_], ";
			}
			if (columnSet.Contains("Jul_Coverage_")) {
				line += "a.[Jul_Coverage_] = b.[Jul_Coverage_], ";
			}
			if (columnSet.Contains("Aug_Coverage_")) {
				line += "a.[Aug_Coverage_] = b.[Aug_Coverage_], ";
			}
			if (columnSet.Contains("Sept_Coverage_")) {
				line += "a.[Sept_Coverage_] = b.[Sept_Coverage_], ";
			}
			if (columnSet.Contains("Oct_Coverage_")) {
				line += "a.[Oct_Coverage_] = b.[Oct_Coverage_], ";
			}
			if (columnSet.Contains("Nov_Coverage_")) {
				line += "a.[Nov_Coverage_] = b.[Nov_Coverage_], ";
			}
			if (columnSet.Contains("Dec_Coverage_")) {
				line += "a.[Dec_Coverage_] = b.[Dec_Coverage_], ";
			}
			// The Employee_Contr_ month columns repeat the per-month pattern. Here the September
			// name uses "Sept", and a test matches only that exact spelling.
			if (columnSet.Contains("Employee_Contr_12Months_")) {
				line += "a.[Employee_Contr_12Months_] = b.[Employee_Contr_12Months_], ";
			}
			if (columnSet.Contains("Employee_Contr_Jan_")) {
				line += "a.[Employee_Contr_Jan_] = b.[Employee_Contr_Jan_], ";
			}
			if (columnSet.Contains("Employee_Contr_Feb_")) {
				line += "a.[Employee_Contr_Feb_] = b.[Employee_Contr_Feb_], ";
			}
			if (columnSet.Contains("Employee_Contr_Mar_")) {
				line += "a.[Employee_Contr_Mar_] = b.[Employee_Contr_Mar_], ";
			}
			if (columnSet.Contains("Employee_Contr_Apr_")) {
				line += "a.[Employee_Contr_Apr_] = b.[Employee_Contr_Apr_], ";
			}
			if (columnSet.Contains("Employee_Contr_May_")) {
				line += "a.[Employee_Contr_May_] = b.[Employee_Contr_May_], ";
			}
			if (columnSet.Contains("Employee_Contr_Jun_")) {
				line += "a.[Employee_Contr_Jun_] = b.[Employee_Contr_Jun_], ";
			}
			if (columnSet.Contains("Employee_Contr_Jul_")) {
				line += "a.[Employee_Contr_Jul_] = b.[Employee_Contr_Jul_], ";
			}
			if (columnSet.Contains("Employee_Contr_Aug_")) {
				line += "a.[Employee_Contr_Aug_] = b.[Employee_Contr_Aug_], ";
			}
			if (columnSet.Contains("Employee_Contr_Sept_")) {
				line += "a.[Employee_Contr_Sept_] = b.[Employee_Contr_Sept_], ";
			}
			if (columnSet.Contains("Employee_Contr_Oct_")) {
				line += "a.[Employee_Contr_Oct_] = b.[Employee_Contr_Oct_], ";
			}
			if (columnSet.Contains("Employee_Contr_Nov_")) {
				line += "a.[Employee_Contr_Nov_] = b.[Employee_Contr_Nov_], ";
			}
			if (columnSet.Contains("Employee_Contr_Dec_")) {
				line += "a.[Employee_Contr_Dec_] = b.[Employee_Contr_Dec_], ";
			}
			// Safe_Habor_Other_Relieve_ is matched with exactly this spelling. The same literal is
			// also the column name written for both a and b, so the table and @rows must use it
			// too.
			if (columnSet.Contains("Safe_Habor_Other_Relieve_")) {
				line += "a.[Safe_Habor_Other_Relieve_] = b.[Safe_Habor_Other_Relieve_], ";
			}
			// None of the Section_4980H_ month columns is paired with an __enc column. Each one
			// only needs to exist under its own name in both [1095-C] and @rows.
			if (columnSet.Contains("Section_4980H_Jan_")) {
				line += "a.[Section_4980H_Jan_] = b.[Section_4980H_Jan_], ";
			}
			if (columnSet.Contains("Section_4980H_Feb_")) {
				line += "a.[Section_4980H_Feb_] = b.[Section_4980H_Feb_], ";
			}
			if (columnSet.Contains("Section_4980H_Mar_")) {
				line += "a.[Section_4980H_Mar_] = b.[Section_4980H_Mar_], ";
			}
			if (columnSet.Contains("Section_4980H_Apr_")) {
				line += "a.[Section_4980H_Apr_] = b.[Section_4980H_Apr_], ";
			}
			if (columnSet.Contains("Section_4980H_May_")) {
				line += "a.[Section_4980H_May_] = b.[Section_4980H_May_], ";
			}
			if (columnSet.Contains("Section_4980H_Jun_")) {
				line += "a.[Section_4980H_Jun_] = b.[Section_4980H_Jun_], ";
			}
			if (columnSet.Contains("Section_4980H_Jul_")) {
				line += "a.[Section_4980H_Jul_] = b.[Section_4980H_Jul_], ";
			}
			if (columnSet.Contains("Section_4980H_Aug_")) {
				line += "a.[Section_4980H_Aug_] = b.[Section_4980H_Aug_], ";
			}
			if (columnSet.Contains("Section_4980H_Sept_")) {
				line += "a.[Section_4980H_Sept_] = b.[Section_4980H_Sept_], ";
			}
			if (columnSet.Contains("Section_4980H_Oct_")) {
				line += "a.[Section_4980H_Oct_] = b.[Section_4980H_Oct_], ";
			}
			if (columnSet.Contains("Section_4980H_Nov_")) {
				line += "a.[Section_4980H_Nov_] = b.[Section_4980H_Nov_], ";
			}
			if (columnSet.Contains("Section_4980H_Dec_")) {
				line += "a.[Section_4980H_Dec_] = b.[Section_4980H_Dec_], ";
			}
			// ZIP_code_ and the Zip_code_ month names differ in the case of their prefix. Because
			// the set comparison is case-sensitive, they are distinct entries, and each is matched
			// only by its own spelling.
			if (columnSet.Contains("ZIP_code_")) {
				line += "a.[ZIP_code_] = b.[ZIP_code_], ";
			}
			// The Zip_code_ month suffixes are lowercase and partly abbreviated ("aug", "sept",
			// "oct"). The lookup must report them in exactly this form for the blocks to fire.
			if (columnSet.Contains("Zip_code_january_")) {
				line += "a.[Zip_code_january_] = b.[Zip_code_january_], ";
			}
			if (columnSet.Contains("Zip_code_february_")) {
				line += "a.[Zip_code_february_] = b.[Zip_code_february_], ";
			}
			if (columnSet.Contains("Zip_code_march_")) {
				line += "a.[Zip_code_march_] = b.[Zip_code_march_], ";
			}
			if (columnSet.Contains("Zip_code_april_")) {
				line += "a.[Zip_code_april_] = b.[Zip_code_april_], ";
			}
			if (columnSet.Contains("Zip_code_may_")) {
				line += "a.[Zip_code_may_] = b.[Zip_code_may_], ";
			}
			if (columnSet.Contains("Zip_code_june_")) {
				line += "a.[Zip_code_june_] = b.[Zip_code_june_], ";
			}
			if (columnSet.Contains("Zip_code_july_")) {
				line += "a.[Zip_code_july_] = b.[Zip_code_july_], ";
			}
			if (columnSet.Contains("Zip_code_aug_")) {
				line += "a.[Zip_code_aug_] = b.[Zip_code_aug_], ";
			}
			if (columnSet.Contains("Zip_code_sept_")) {
				line += "a.[Zip_code_sept_] = b.[Zip_code_sept_], ";
			}
			if (columnSet.Contains("Zip_code_oct_")) {
				line += "a.[Zip_code_oct_] = b.[Zip_code_oct_], ";
			}
			if (columnSet.Contains("Zip_code_nov_")) {
				line += "a.[Zip_code_nov_] = b.[Zip_code_nov_], ";
			}
			if (columnSet.Contains("Zip_code_dec_")) {
				line += "a.[Zip_code_dec_] = b.[Zip_code_dec_], ";
			}
			// Matched literally, including the doubled underscore after "Employee". A name with a
			// single underscore would not select this assignment.
			if (columnSet.Contains("Employee__Age_Jan_First_")) {
				line += "a.[Employee__Age_Jan_First_] = b.[Employee__Age_Jan_First_], ";
			}
			// Emploee_Street_Address2 is used as it stands. The identical literal becomes both the
			// a and b column names, so both sides must carry this spelling for the statement to
			// bind.
			if (columnSet.Contains("Emploee_Street_Address2")) {
				line += "a.[Emploee_Street_Address2] = b.[Emploee_Street_Address2], ";
			}
			// The recipient and payer contact columns, and the address, suffix and telephone
			// columns after them, are plain one-to-one copies from b to a.
			if (columnSet.Contains("Recipient_email_")) {
				line += "a.[Recipient_email_] = b.[Recipient_email_], ";
			}
			if (columnSet.Contains("Recipient_phone_")) {
				line += "a.[Recipient_phone_] = b.[Recipient_phone_], ";
			}
			if (columnSet.Contains("Payer_email_")) {
				line += "a.[Payer_email_] = b.[Payer_email_], ";
			}
			if (columnSet.Contains("Employers_address_2")) {
				line += "a.[Employers_address_2] = b.[Employers_address_2], ";
			}
			if (columnSet.Contains("Employees_suffix_")) {
				line += "a.[Employees_suffix_] = b.[Employees_suffix_], ";
			}
			if (columnSet.Contains("Employer_Tel_number_")) {
				line += "a.[Employer_Tel_number_] = b.[Employer_Tel_number_], ";
			}
			// Covered_DOB7_ is the first of the numbered Covered_DOB checks. Each of them emits
			// the named column plus its __enc companion, just like the Employee_SSN_ block.
			if (columnSet.Contains("Covered_DOB7_")) {
				line += "a.[Covered_DOB7_] = b.[Covered_DOB7_], ";
				line += "a.[Covered_DOB7__enc] = b.[Covered_DOB7__enc], ";
			}
			// The month columns with suffix 7 are tested from December back to January. Groups for
			// other suffixes appear later in different orders, which does not change the
			// statement's effect, since assignment order never matters here.
			if (columnSet.Contains("Dec7_")) {
				line += "a.[Dec7_] = b.[Dec7_], ";
			}
			if (columnSet.Contains("Nov7_")) {
				line += "a.[Nov7_] = b.[Nov7_], ";
			}
			if (columnSet.Contains("Oct7_")) {
				line += "a.[Oct7_] = b.[Oct7_], ";
			}
			if (columnSet.Contains("Sep7_")) {
				line += "a.[Sep7_] = b.[Sep7_], ";
			}
			if (columnSet.Contains("Aug7_")) {
				line += "a.[Aug7_] = b.[Aug7_], ";
			}
			if (columnSet.Contains("Jul7_")) {
				line += "a.[Jul7_] = b.[Jul7_], ";
			}
			if (columnSet.Contains("Jun7_")) {
				line += "a.[Jun7_] = b.[Jun7_], ";
			}
			if (columnSet.Contains("May7_")) {
				line += "a.[May7_] = b.[May7_], ";
			}
			if (columnSet.Contains("Apr7_")) {
				line += "a.[Apr7_] = b.[Apr7_], ";
			}
			if (columnSet.Contains("Mar7_")) {
				line += "a.[Mar7_] = b.[Mar7_], ";
			}
			if (columnSet.Contains("Feb7_")) {
				line += "a.[Feb7_] = b.[Feb7_], ";
			}
			if (columnSet.Contains("Jan7_")) {
				line += "a.[Jan7_] = b.[Jan7_], ";
			}
			// The Covered_all_12_months columns are independent of the month columns with the same
			// suffix. Reporting this one alone copies it and leaves Jan7_ through Dec7_ unchanged.
			if (columnSet.Contains("Covered_all_12_months7_")) {
				line += "a.[Covered_all_12_months7_] = b.[Covered_all_12_months7_], ";
			}
			if (columnSet.Contains("Covered_LastName7_")) {
				line += "a.[Covered_LastName7_] = b.[Covered_LastName7_], ";
			}
			if (columnSet.Contains("Covered_MiddleInitial7_")) {
				line += "a.[Covered_MiddleInitial7_] = b.[Covered_MiddleInitial7_], ";
			}
			if (columnSet.Contains("Covered_FirstName7_")) {
				line += "a.[Covered_FirstName7_] = b.[Covered_FirstName7_], ";
			}
			// Another paired check: Covered_SSN_TIN7__enc is written whenever Covered_SSN_TIN7_ is
			// reported, with no separate membership test for the __enc name.
			if (columnSet.Contains("Covered_SSN_TIN7_")) {
				line += "a.[Covered_SSN_TIN7_] = b.[Covered_SSN_TIN7_], ";
				line += "a.[Covered_SSN_TIN7__enc] = b.[Covered_SSN_TIN7__enc], ";
			}
			// Covered_DOB13_ through Covered_DOB8_ run in descending order, and a number that is
			// not reported adds nothing. A lookup listing only Covered_DOB9_ yields exactly the
			// Covered_DOB9_ and Covered_DOB9__enc assignments from this run.
			if (columnSet.Contains("Covered_DOB13_")) {
				line += "a.[Covered_DOB13_] = b.[Covered_DOB13_], ";
				line += "a.[Covered_DOB13__enc] = b.[Covered_DOB13__enc], ";
			}
			if (columnSet.Contains("Covered_DOB12_")) {
				line += "a.[Covered_DOB12_] = b.[Covered_DOB12_], ";
				line += "a.[Covered_DOB12__enc] = b.[Covered_DOB12__enc], ";
			}
			if (columnSet.Contains("Covered_DOB11_")) {
				line += "a.[Covered_DOB11_] = b.[Covered_DOB11_], ";
				line += "a.[Covered_DOB11__enc] = b.[Covered_DOB11__enc], ";
			}
			if (columnSet.Contains("Covered_DOB10_")) {
				line += "a.[Covered_DOB10_] = b.[Covered_DOB10_], ";
				line += "a.[Covered_DOB10__enc] = b.[Covered_DOB10__enc], ";
			}
			if (columnSet.Contains("Covered_DOB9_")) {
				line += "a.[Covered_DOB9_] = b.[Covered_DOB9_], ";
				line += "a.[Covered_DOB9__enc] = b.[Covered_DOB9__enc], ";
			}
			if (columnSet.Contains("Covered_DOB8_")) {
				line += "a.[Covered_DOB8_] = b.[Covered_DOB8_], ";
				line += "a.[Covered_DOB8__enc] = b.[Covered_DOB8__enc], ";
			}
			// The suffixed month checks for 13 down to 8 that start here emit one assignment each.
			// None of these month columns has an __enc companion.
			if (columnSet.Contains("Mar13_")) {
				line += "a.[Mar13_] = b.[Mar13_], ";
			}
			if (columnSet.Contains("Jun13_")) {
				line += "a.[Jun13_] = b.[Jun13_], ";
			}
			if (columnSet.Contains("May13_")) {
				line += "a.[May13_] = b.[May13_], ";
			}
			if (columnSet.Contains("Dec13_")) {
				line += "a.[Dec13_] = b.[Dec13_], ";
			}
			if (columnSet.Contains("Nov13_")) {
				line += "a.[Nov13_] = b.[Nov13_], ";
			}
			if (columnSet.Contains("Oct13_")) {
				line += "a.[Oct13_] = b.[Oct13_], ";
			}
			if (columnSet.Contains("Sep13_")) {
				line += "a.[Sep13_] = b.[Sep13_], ";
			}
			if (columnSet.Contains("Aug13_")) {
				line += "a.[Aug13_] = b.[Aug13_], ";
			}
			if (columnSet.Contains("Jul13_")) {
				line += "a.[Jul13_] = b.[Jul13_], ";
			}
			// Jun12_ sits among the suffix-13 checks, and May10_ later sits among the suffix-11
			// ones. Each test stands alone, so this placement ties no two columns together. To
			// find a column's check, search for its full name rather than expect its group to be
			// contiguous.
			if (columnSet.Contains("Jun12_")) {
				line += "a.[Jun12_] = b.[Jun12_], ";
			}
			if (columnSet.Contains("Apr13_")) {
				line += "a.[Apr13_] = b.[Apr13_], ";
			}
			if (columnSet.Contains("Feb13_")) {
				line += "a.[Feb13_] = b.[Feb13_], ";
			}
			if (columnSet.Contains("Covered_all_12_months13_")) {
				line += "a.[Covered_all_12_months13_] = b.[Covered_all_12_months13_], ";
			}
			if (columnSet.Contains("Jan13_")) {
				line += "a.[Jan13_] = b.[Jan13_], ";
			}
			if (columnSet.Contains("May12_")) {
				line += "a.[May12_] = b.[May12_], ";
			}
			if (columnSet.Contains("Dec12_")) {
				line += "a.[Dec12_] = b.[Dec12_], ";
			}
			if (columnSet.Contains("Nov12_")) {
				line += "a.[Nov12_] = b.[Nov12_], ";
			}
			if (columnSet.Contains("Oct12_")) {
				line += "a.[Oct12_] = b.[Oct12_], ";
			}
			if (columnSet.Contains("Sep12_")) {
				line += "a.[Sep12_] = b.[Sep12_], ";
			}
			if (columnSet.Contains("Aug12_")) {
				line += "a.[Aug12_] = b.[Aug12_], ";
			}
			if (columnSet.Contains("Jul12_")) {
				line += "a.[Jul12_] = b.[Jul12_], ";
			}
			if (columnSet.Contains("Apr12_")) {
				line += "a.[Apr12_] = b.[Apr12_], ";
			}
			if (columnSet.Contains("Mar12_")) {
				line += "a.[Mar12_] = b.[Mar12_], ";
			}
			if (columnSet.Contains("Feb12_")) {
				line += "a.[Feb12_] = b.[Feb12_], ";
			}
			if (columnSet.Contains("Covered_all_12_months12_")) {
				line += "a.[Covered_all_12_months12_] = b.[Covered_all_12_months12_], ";
			}
			if (columnSet.Contains("Jan12_")) {
				line += "a.[Jan12_] = b.[Jan12_], ";
			}
			if (columnSet.Contains("May11_")) {
				line += "a.[May11_] = b.[May11_], ";
			}
			if (columnSet.Contains("Dec11_")) {
				line += "a.[Dec11_] = b.[Dec11_], ";
			}
			if (columnSet.Contains("Nov11_")) {
				line += "a.[Nov11_] = b.[Nov11_], ";
			}
			if (columnSet.Contains("Oct11_")) {
				line += "a.[Oct11_] = b.[Oct11_], ";
			}
			if (columnSet.Contains("Sep11_")) {
				line += "a.[Sep11_] = b.[Sep11_], ";
			}
			if (columnSet.Contains("Aug11_")) {
				line += "a.[Aug11_] = b.[Aug11_], ";
			}
			if (columnSet.Contains("Jul11_")) {
				line += "a.[Jul11_] = b.[Jul11_], ";
			}
			if (columnSet.Contains("Jun11_")) {
				line += "a.[Jun11_] = b.[Jun11_], ";
			}
			if (columnSet.Contains("May10_")) {
				line += "a.[May10_] = b.[May10_], ";
			}
			if (columnSet.Contains("Apr11_")) {
				line += "a.[Apr11_] = b.[Apr11_], ";
			}
			if (columnSet.Contains("Mar11_")) {
				line += "a.[Mar11_] = b.[Mar11_], ";
			}
			if (columnSet.Contains("Feb11_")) {
				line += "a.[Feb11_] = b.[Feb11_], ";
			}
			if (columnSet.Contains("Covered_all_12_months11_")) {
				line += "a.[Covered_all_12_months11_] = b.[Covered_all_12_months11_], ";
			}
			if (columnSet.Contains("Jan11_")) {
				line += "a.[Jan11_] = b.[Jan11_], ";
			}
			if (columnSet.Contains("Dec10_")) {
				line += "a.[Dec10_] = b.[Dec10_], ";
			}
			if (columnSet.Contains("Nov10_")) {
				line += "a.[Nov10_] = b.[Nov10_], ";
			}
			if (columnSet.Contains("Oct10_")) {
				line += "a.[Oct10_] = b.[Oct10_], ";
			}
			if (columnSet.Contains("Sep10_")) {
				line += "a.[Sep10_] = b.[Sep10_], ";
			}
			if (columnSet.Contains("Aug10_")) {
				line += "a.[Aug10_] = b.[Aug10_], ";
			}
			if (columnSet.Contains("Jul10_")) {
				line += "a.[Jul10_] = b.[Jul10_], ";
			}
			if (columnSet.Contains("Jun10_")) {
				line += "a.[Jun10_] = b.[Jun10_], ";
			}
			if (columnSet.Contains("Apr10_")) {
				line += "a.[Apr10_] = b.[Apr10_], ";
			}
			if (columnSet.Contains("Mar10_")) {
				line += "a.[Mar10_] = b.[Mar10_], ";
			}
			if (columnSet.Contains("Feb10_")) {
				line += "a.[Feb10_] = b.[Feb10_], ";
			}
			if (columnSet.Contains("Covered_all_12_months10_")) {
				line += "a.[Covered_all_12_months10_] = b.[Covered_all_12_months10_], ";
			}
			if (columnSet.Contains("Jan10_")) {
				line += "a.[Jan10_] = b.[Jan10_], ";
			}
			if (columnSet.Contains("Dec9_")) {
				line += "a.[Dec9_] = b.[Dec9_], ";
			}
			if (columnSet.Contains("Nov9_")) {
				line += "a.[Nov9_] = b.[Nov9_], ";
			}
			if (columnSet.Contains("Oct9_")) {
				line += "a.[Oct9_] = b.[Oct9_], ";
			}
			if (columnSet.Contains("Sep9_")) {
				line += "a.[Sep9_] = b.[Sep9_], ";
			}
			if (columnSet.Contains("Aug9_")) {
				line += "a.[Aug9_] = b.[Aug9_], ";
			}
			if (columnSet.Contains("Jul9_")) {
				line += "a.[Jul9_] = b.[Jul9_], ";
			}
			if (columnSet.Contains("Jun9_")) {
				line += "a.[Jun9_] = b.[Jun9_], ";
			}
			if (columnSet.Contains("May9_")) {
				line += "a.[May9_] = b.[May9_], ";
			}
			if (columnSet.Contains("Apr9_")) {
				line += "a.[Apr9_] = b.[Apr9_], ";
			}
			if (columnSet.Contains("Mar9_")) {
				line += "a.[Mar9_] = b.[Mar9_], ";
			}
			if (columnSet.Contains("Feb9_")) {
				line += "a.[Feb9_] = b.[Feb9_], ";
			}
			if (columnSet.Contains("Covered_all_12_months9_")) {
				line += "a.[Covered_all_12_months9_] = b.[Covered_all_12_months9_], ";
			}
			if (columnSet.Contains("Jan9_")) {
				line += "a.[Jan9_] = b.[Jan9_], ";
			}
			if (columnSet.Contains("Dec8_")) {
				line += "a.[Dec8_] = b.[Dec8_], ";
			}
			if (columnSet.Contains("Nov8_")) {
				line += "a.[Nov8_] = b.[Nov8_], ";
			}
			if (columnSet.Contains("Oct8_")) {
				line += "a.[Oct8_] = b.[Oct8_], ";
			}
			if (columnSet.Contains("Sep8_")) {
				line += "a.[Sep8_] = b.[Sep8_], ";
			}
			if (columnSet.Contains("Aug8_")) {
				line += "a.[Aug8_] = b.[Aug8_], ";
			}
			if (columnSet.Contains("Jul8_")) {
				line += "a.[Jul8_] = b.[Jul8_], ";
			}
			if (columnSet.Contains("Jun8_")) {
				line += "a.[Jun8_] = b.[Jun8_], ";
			}
			if (columnSet.Contains("May8_")) {
				line += "a.[May8_] = b.[May8_], ";
			}
			if (columnSet.Contains("Apr8_")) {
				line += "a.[Apr8_] = b.[Apr8_], ";
			}
			if (columnSet.Contains("Mar8_")) {
				line += "a.[Mar8_] = b.[Mar8_], ";
			}
			if (columnSet.Contains("Feb8_")) {
				line += "a.[Feb8_] = b.[Feb8_], ";
			}
			if (columnSet.Contains("Covered_all_12_months8_")) {
				line += "a.[Covered_all_12_months8_] = b.[Covered_all_12_months8_], ";
			}
			if (columnSet.Contains("Jan8_")) {
				line += "a.[Jan8_] = b.[Jan8_], ";
			}
			// The first, middle-initial and last name columns for covered entries 13 down to 8
			// come in triples. Any of the three can be present without the others, since each is
			// checked separately.
			if (columnSet.Contains("Covered_FirstName13_")) {
				line += "a.[Covered_FirstName13_] = b.[Covered_FirstName13_], ";
			}
			if (columnSet.Contains("Covered_MiddleInitial13_")) {
				line += "a.[Covered_MiddleInitial13_] = b.[Covered_MiddleInitial13_], ";
			}
			if (columnSet.Contains("Covered_LastName13_")) {
				line += "a.[Covered_LastName13_] = b.[Covered_LastName13_], ";
			}
			if (columnSet.Contains("Covered_FirstName12_")) {
				line += "a.[Covered_FirstName12_] = b.[Covered_FirstName12_], ";
			}
			if (columnSet.Contains("Covered_MiddleInitial12_")) {
				line += "a.[Covered_MiddleInitial12_] = b.[Covered_MiddleInitial12_], ";
			}
			if (columnSet.Contains("Covered_LastName12_")) {
				line += "a.[Covered_LastName12_] = b.[Covered_LastName12_], ";
			}
			if (columnSet.Contains("Covered_FirstName11_")) {
				line += "a.[Covered_FirstName11_] = b.[Covered_FirstName11_], ";
			}
			if (columnSet.Contains("Covered_MiddleInitial11_")) {
				line += "a.[Covered_MiddleInitial11_] = b.[Covered_MiddleInitial11_], ";
			}
			if (columnSet.Contains("Covered_LastName11_")) {
				line += "a.[Covered_LastName11_] = b.[Covered_LastName11_], ";
			}
			if (columnSet.Contains("Covered_FirstName10_")) {
				line += "a.[Covered_FirstName10_] = b.[Covered_FirstName10_], ";
			}
			if (columnSet.Contains("Covered_MiddleInitial10_")) {
				line += "a.[Covered_MiddleInitial10_] = b.[Covered_MiddleInitial10_], ";
			}
			if (columnSet.Contains("Covered_LastName10_")) {
				line += "a.[Covered_LastName10_] = b.[Covered_LastName10_], ";
			}
			if (columnSet.Contains("Covered_FirstName9_")) {
				line += "a.[Covered_FirstName9_] = b.[Covered_FirstName9_], ";
			}
			if (columnSet.Contains("Covered_MiddleInitial9_")) {
				line += "a.[Covered_MiddleInitial9_] = b.[Covered_MiddleInitial9_], ";
			}
			if (columnSet.Contains("Covered_LastName9_")) {
				line += "a.[Covered_LastName9_] = b.[Covered_LastName9_], ";
			}
			if (columnSet.Contains("Covered_FirstName8_")) {
				line += "a.[Covered_FirstName8_] = b.[Covered_FirstName8_], ";
			}
			if (columnSet.Contains("Covered_MiddleInitial8_")) {
				line += "a.[Covered_MiddleInitial8_] = b.[Covered_MiddleInitial8_], ";
			}
			if (columnSet.Contains("Covered_LastName8_")) {
				line += "a.[Covered_LastName8_] = b.[Covered_LastName8_], ";
			}
			// The Covered_SSN_TIN pairs here come in the order 13, 12, 10, 8, 11, 9. Each still
			// emits its own __enc companion, so for every reported one the __enc column must exist
			// on both sides.
			if (columnSet.Contains("Covered_SSN_TIN13_")) {
				line += "a.[Covered_SSN_TIN13_] = b.[Covered_SSN_TIN13_], ";
				line += "a.[Covered_SSN_TIN13__enc] = b.[Covered_SSN_TIN13__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN12_")) {
				line += "a.[Covered_SSN_TIN12_] = b.[Covered_SSN_TIN12_], ";
				line += "a.[Covered_SSN_TIN12__enc] = b.[Covered_SSN_TIN12__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN10_")) {
				line += "a.[Covered_SSN_TIN10_] = b.[Covered_SSN_TIN10_], ";
				line += "a.[Covered_SSN_TIN10__enc] = b.[Covered_SSN_TIN10__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN8_")) {
				line += "a.[Covered_SSN_TIN8_] = b.[Covered_SSN_TIN8_], ";
				line += "a.[Covered_SSN_TIN8__enc] = b.[Covered_SSN_TIN8__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN11_")) {
				line += "a.[Covered_SSN_TIN11_] = b.[Covered_SSN_TIN11_], ";
				line += "a.[Covered_SSN_TIN11__enc] = b.[Covered_SSN_TIN11__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN9_")) {
				line += "a.[Covered_SSN_TIN9_] = b.[Covered_SSN_TIN9_], ";
				line += "a.[Covered_SSN_TIN9__enc] = b.[Covered_SSN_TIN9__enc], ";
			}
			// The suffix-6 and suffix-5 month checks run in an irregular order (December, then
			// October back to May, then January, November, February, April, March). Their
			// Covered_all_12_months columns follow after both groups.
			if (columnSet.Contains("Dec6_")) {
				line += "a.[Dec6_] = b.[Dec6_], ";
			}
			if (columnSet.Contains("Oct6_")) {
				line += "a.[Oct6_] = b.[Oct6_], ";
			}
			if (columnSet.Contains("Sep6_")) {
				line += "a.[Sep6_] = b.[Sep6_], ";
			}
			if (columnSet.Contains("Aug6_")) {
				line += "a.[Aug6_] = b.[Aug6_], ";
			}
			if (columnSet.Contains("Jul6_")) {
				line += "a.[Jul6_] = b.[Jul6_], ";
			}
			if (columnSet.Contains("Jun6_")) {
				line += "a.[Jun6_] = b.[Jun6_], ";
			}
			if (columnSet.Contains("May6_")) {
				line += "a.[May6_] = b.[May6_], ";
			}
			if (columnSet.Contains("Jan6_")) {
				line += "a.[Jan6_] = b.[Jan6_], ";
			}
			if (columnSet.Contains("Nov6_")) {
				line += "a.[Nov6_] = b.[Nov6_], ";
			}
			if (columnSet.Contains("Feb6_")) {
				line += "a.[Feb6_] = b.[Feb6_], ";
			}
			if (columnSet.Contains("Apr6_")) {
				line += "a.[Apr6_] = b.[Apr6_], ";
			}
			if (columnSet.Contains("Mar6_")) {
				line += "a.[Mar6_] = b.[Mar6_], ";
			}
			if (columnSet.Contains("Dec5_")) {
				line += "a.[Dec5_] = b.[Dec5_], ";
			}
			if (columnSet.Contains("Oct5_")) {
				line += "a.[Oct5_] = b.[Oct5_], ";
			}
			if (columnSet.Contains("Sep5_")) {
				line += "a.[Sep5_] = b.[Sep5_], ";
			}
			if (columnSet.Contains("Aug5_")) {
				line += "a.[Aug5_] = b.[Aug5_], ";
			}
			if (columnSet.Contains("Jul5_")) {
				line += "a.[Jul5_] = b.[Jul5_], ";
			}
			if (columnSet.Contains("Jun5_")) {
				line += "a.[Jun5_] = b.[Jun5_], ";
			}
			if (columnSet.Contains("May5_")) {
				line += "a.[May5_] = b.[May5_], ";
			}
			if (columnSet.Contains("Jan5_")) {
				line += "a.[Jan5_] = b.[Jan5_], ";
			}
			if (columnSet.Contains("Nov5_")) {
				line += "a.[Nov5_] = b.[Nov5_], ";
			}
			if (columnSet.Contains("Feb5_")) {
				line += "a.[Feb5_] = b.[Feb5_], ";
			}
			if (columnSet.Contains("Apr5_")) {
				line += "a.[Apr5_] = b.[Apr5_], ";
			}
			if (columnSet.Contains("Mar5_")) {
				line += "a.[Mar5_] = b.[Mar5_], ";
			}
			// Covered_all_12_months6_ and Covered_all_12_months5_ are tested here, apart from
			// their month columns. The same split recurs for suffixes 4 and 3, and 2 and 1,
			// further down.
			if (columnSet.Contains("Covered_all_12_months6_")) {
				line += "a.[Covered_all_12_months6_] = b.[Covered_all_12_months6_], ";
			}
			if (columnSet.Contains("Covered_all_12_months5_")) {
				line += "a.[Covered_all_12_months5_] = b.[Covered_all_12_months5_], ";
			}
			if (columnSet.Contains("Nov4_")) {
				line += "a.[Nov4_] = b.[Nov4_], ";
			}
			if (columnSet.Contains("Dec4_")) {
				line += "a.[Dec4_] = b.[Dec4_], ";
			}
			if (columnSet.Contains("Oct4_")) {
				line += "a.[Oct4_] = b.[Oct4_], ";
			}
			if (columnSet.Contains("Sep4_")) {
				line += "a.[Sep4_] = b.[Sep4_], ";
			}
			if (columnSet.Contains("Aug4_")) {
				line += "a.[Aug4_] = b.[Aug4_], ";
			}
			if (columnSet.Contains("Jul4_")) {
				line += "a.[Jul4_] = b.[Jul4_], ";
			}
			if (columnSet.Contains("Jun4_")) {
				line += "a.[Jun4_] = b.[Jun4_], ";
			}
			if (columnSet.Contains("May4_")) {
				line += "a.[May4_] = b.[May4_], ";
			}
			if (columnSet.Contains("Jan4_")) {
				line += "a.[Jan4_] = b.[Jan4_], ";
			}
			if (columnSet.Contains("Feb4_")) {
				line += "a.[Feb4_] = b.[Feb4_], ";
			}
			if (columnSet.Contains("Apr4_")) {
				line += "a.[Apr4_] = b.[Apr4_], ";
			}
			if (columnSet.Contains("Mar4_")) {
				line += "a.[Mar4_] = b.[Mar4_], ";
			}
			if (columnSet.Contains("Dec3_")) {
				line += "a.[Dec3_] = b.[Dec3_], ";
			}
			if (columnSet.Contains("Oct3_")) {
				line += "a.[Oct3_] = b.[Oct3_], ";
			}
			if (columnSet.Contains("Sep3_")) {
				line += "a.[Sep3_] = b.[Sep3_], ";
			}
			if (columnSet.Contains("Aug3_")) {
				line += "a.[Aug3_] = b.[Aug3_], ";
			}
			if (columnSet.Contains("Jul3_")) {
				line += "a.[Jul3_] = b.[Jul3_], ";
			}
			if (columnSet.Contains("Jun3_")) {
				line += "a.[Jun3_] = b.[Jun3_], ";
			}
			if (columnSet.Contains("May3_")) {
				line += "a.[May3_] = b.[May3_], ";
			}
			if (columnSet.Contains("Jan3_")) {
				line += "a.[Jan3_] = b.[Jan3_], ";
			}
			if (columnSet.Contains("Nov3_")) {
				line += "a.[Nov3_] = b.[Nov3_], ";
			}
			if (columnSet.Contains("Feb3_")) {
				line += "a.[Feb3_] = b.[Feb3_], ";
			}
			if (columnSet.Contains("Apr3_")) {
				line += "a.[Apr3_] = b.[Apr3_], ";
			}
			if (columnSet.Contains("Mar3_")) {
				line += "a.[Mar3_] = b.[Mar3_], ";
			}
			if (columnSet.Contains("Covered_all_12_months4_")) {
				line += "a.[Covered_all_12_months4_] = b.[Covered_all_12_months4_], ";
			}
			if (columnSet.Contains("Covered_all_12_months3_")) {
				line += "a.[Covered_all_12_months3_] = b.[Covered_all_12_months3_], ";
			}
			if (columnSet.Contains("Dec2_")) {
				line += "a.[Dec2_] = b.[Dec2_], ";
			}
			if (columnSet.Contains("Oct2_")) {
				line += "a.[Oct2_] = b.[Oct2_], ";
			}
			if (columnSet.Contains("Sep2_")) {
				line += "a.[Sep2_] = b.[Sep2_], ";
			}
			if (columnSet.Contains("Aug2_")) {
				line += "a.[Aug2_] = b.[Aug2_], ";
			}
			if (columnSet.Contains("Jul2_")) {
				line += "a.[Jul2_] = b.[Jul2_], ";
			}
			if (columnSet.Contains("Jun2_")) {
				line += "a.[Jun2_] = b.[Jun2_], ";
			}
			if (columnSet.Contains("May2_")) {
				line += "a.[May2_] = b.[May2_], ";
			}
			if (columnSet.Contains("Mar2_")) {
				line += "a.[Mar2_] = b.[Mar2_], ";
			}
			if (columnSet.Contains("Jan2_")) {
				line += "a.[Jan2_] = b.[Jan2_], ";
			}
			if (columnSet.Contains("Nov2_")) {
				line += "a.[Nov2_] = b.[Nov2_], ";
			}
			if (columnSet.Contains("Dec1_")) {
				line += "a.[Dec1_] = b.[Dec1_], ";
			}
			if (columnSet.Contains("Oct1_")) {
				line += "a.[Oct1_] = b.[Oct1_], ";
			}
			if (columnSet.Contains("Sep1_")) {
				line += "a.[Sep1_] = b.[Sep1_], ";
			}
			if (columnSet.Contains("Aug1_")) {
				line += "a.[Aug1_] = b.[Aug1_], ";
			}
			if (columnSet.Contains("Jul1_")) {
				line += "a.[Jul1_] = b.[Jul1_], ";
			}
			if (columnSet.Contains("Jun1_")) {
				line += "a.[Jun1_] = b.[Jun1_], ";
			}
			if (columnSet.Contains("May1_")) {
				line += "a.[May1_] = b.[May1_], ";
			}
			if (columnSet.Contains("Apr1_")) {
				line += "a.[Apr1_] = b.[Apr1_], ";
			}
			if (columnSet.Contains("Mar1_")) {
				line += "a.[Mar1_] = b.[Mar1_], ";
			}
			if (columnSet.Contains("Jan1_")) {
				line += "a.[Jan1_] = b.[Jan1_], ";
			}
			if (columnSet.Contains("Covered_all_12_months2_")) {
				line += "a.[Covered_all_12_months2_] = b.[Covered_all_12_months2_], ";
			}
			if (columnSet.Contains("Apr2_")) {
				line += "a.[Apr2_] = b.[Apr2_], ";
			}
			if (columnSet.Contains("Nov1_")) {
				line += "a.[Nov1_] = b.[Nov1_], ";
			}
			if (columnSet.Contains("Feb1_")) {
				line += "a.[Feb1_] = b.[Feb1_], ";
			}
			if (columnSet.Contains("Covered_all_12_months1_")) {
				line += "a.[Covered_all_12_months1_] = b.[Covered_all_12_months1_], ";
			}
			if (columnSet.Contains("Feb2_")) {
				line += "a.[Feb2_] = b.[Feb2_], ";
			}
			// The Covered_DOB checks for entries 6, 4, 3, 2, 5 and 1 each add the named column and
			// its __enc companion. This completes the DOB pairs begun with entries 7 to 13 above.
			if (columnSet.Contains("Covered_DOB6_")) {
				line += "a.[Covered_DOB6_] = b.[Covered_DOB6_], ";
				line += "a.[Covered_DOB6__enc] = b.[Covered_DOB6__enc], ";
			}
			if (columnSet.Contains("Covered_DOB4_")) {
				line += "a.[Covered_DOB4_] = b.[Covered_DOB4_], ";
				line += "a.[Covered_DOB4__enc] = b.[Covered_DOB4__enc], ";
			}
			if (columnSet.Contains("Covered_DOB3_")) {
				line += "a.[Covered_DOB3_] = b.[Covered_DOB3_], ";
				line += "a.[Covered_DOB3__enc] = b.[Covered_DOB3__enc], ";
			}
			if (columnSet.Contains("Covered_DOB2_")) {
				line += "a.[Covered_DOB2_] = b.[Covered_DOB2_], ";
				line += "a.[Covered_DOB2__enc] = b.[Covered_DOB2__enc], ";
			}
			if (columnSet.Contains("Covered_DOB5_")) {
				line += "a.[Covered_DOB5_] = b.[Covered_DOB5_], ";
				line += "a.[Covered_DOB5__enc] = b.[Covered_DOB5__enc], ";
			}
			if (columnSet.Contains("Covered_DOB1_")) {
				line += "a.[Covered_DOB1_] = b.[Covered_DOB1_], ";
				line += "a.[Covered_DOB1__enc] = b.[Covered_DOB1__enc], ";
			}
			// The Covered_SSN_TIN checks for entries 6, 4, 2, 5, 3 and 1 follow the same pairing.
			// Once a base name is reported, its __enc column is assumed on both the table and
			// @rows.
			if (columnSet.Contains("Covered_SSN_TIN6_")) {
				line += "a.[Covered_SSN_TIN6_] = b.[Covered_SSN_TIN6_], ";
				line += "a.[Covered_SSN_TIN6__enc] = b.[Covered_SSN_TIN6__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN4_")) {
				line += "a.[Covered_SSN_TIN4_] = b.[Covered_SSN_TIN4_], ";
				line += "a.[Covered_SSN_TIN4__enc] = b.[Covered_SSN_TIN4__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN2_")) {
				line += "a.[Covered_SSN_TIN2_] = b.[Covered_SSN_TIN2_], ";
				line += "a.[Covered_SSN_TIN2__enc] = b.[Covered_SSN_TIN2__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN5_")) {
				line += "a.[Covered_SSN_TIN5_] = b.[Covered_SSN_TIN5_], ";
				line += "a.[Covered_SSN_TIN5__enc] = b.[Covered_SSN_TIN5__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN3_")) {
				line += "a.[Covered_SSN_TIN3_] = b.[Covered_SSN_TIN3_], ";
				line += "a.[Covered_SSN_TIN3__enc] = b.[Covered_SSN_TIN3__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN1_")) {
				line += "a.[Covered_SSN_TIN1_] = b.[Covered_SSN_TIN1_], ";
				line += "a.[Covered_SSN_TIN1__enc] = b.[Covered_SSN_TIN1__enc], ";
			}
			// The name columns for covered entries 1 to 6 are scattered rather than grouped by
			// entry. As elsewhere, only membership in the set decides what is appended.
			if (columnSet.Contains("Covered_MiddleInitial1_")) {
				line += "a.[Covered_MiddleInitial1_] = b.[Covered_MiddleInitial1_], ";
			}
			if (columnSet.Contains("Covered_LastName3_")) {
				line += "a.[Covered_LastName3_] = b.[Covered_LastName3_], ";
			}
			if (columnSet.Contains("Covered_LastName2_")) {
				line += "a.[Covered_LastName2_] = b.[Covered_LastName2_], ";
			}
			if (columnSet.Contains("Covered_LastName6_")) {
				line += "a.[Covered_LastName6_] = b.[Covered_LastName6_], ";
			}
			if (columnSet.Contains("Covered_MiddleInitial6_")) {
				line += "a.[Covered_MiddleInitial6_] = b.[Covered_MiddleInitial6_], ";
			}
			if (columnSet.Contains("Covered_FirstName6_")) {
				line += "a.[Covered_FirstName6_] = b.[Covered_FirstName6_], ";
			}
			if (columnSet.Contains("Covered_FirstName5_")) {
				line += "a.[Covered_FirstName5_] = b.[Covered_FirstName5_], ";
			}
			if (columnSet.Contains("Covered_MiddleInitial5_")) {
				line += "a.[Covered_MiddleInitial5_] = b.[Covered_MiddleInitial5_], ";
			}
			if (columnSet.Contains("Covered_LastName5_")) {
				line += "a.[Covered_LastName5_] = b.[Covered_LastName5_], ";
			}
			if (columnSet.Contains("Covered_FirstName4_")) {
				line += "a.[Covered_FirstName4_] = b.[Covered_FirstName4_], ";
			}
			if (columnSet.Contains("Covered_MiddleInitial4_")) {
				line += "a.[Covered_MiddleInitial4_] = b.[Covered_MiddleInitial4_], ";
			}
			if (columnSet.Contains("Covered_LastName4_")) {
				line += "a.[Covered_LastName4_] = b.[Covered_LastName4_], ";
			}
			if (columnSet.Contains("Covered_FirstName3_")) {
				line += "a.[Covered_FirstName3_] = b.[Covered_FirstName3_], ";
			}
			if (columnSet.Contains("Covered_MiddleInitial3_")) {
				line += "a.[Covered_MiddleInitial3_] = b.[Covered_MiddleInitial3_], ";
			}
			if (columnSet.Contains("Covered_FirstName2_")) {
				line += "a.[Covered_FirstName2_] = b.[Covered_FirstName2_], ";
			}
			if (columnSet.Contains("Covered_MiddleInitial2_")) {
				line += "a.[Covered_MiddleInitial2_] = b.[Covered_MiddleInitial2_], ";
			}
			if (columnSet.Contains("Covered_LastName1_")) {
				line += "a.[Covered_LastName1_] = b.[Covered_LastName1_], ";
			}
			if (columnSet.Contains("Covered_FirstName1_")) {
				line += "a.[Covered_FirstName1_] = b.[Covered_FirstName1_], ";
			}
			// Covered_individuals_ is the last check. When it is present, its trailing ", " is the
			// separator removed below.
			if (columnSet.Contains("Covered_individuals_")) {
				line += "a.[Covered_individuals_] = b.[Covered_individuals_], ";
			}

			// Cuts the ", " left by the last appended assignment. The cut assumes at least one
			// check above matched, so that the last two characters are a separator. For the
			// one-column case {"Void_"}, "UPDATE a SET a.[Void_] = b.[Void_], " becomes "UPDATE a
			// SET a.[Void_] = b.[Void_]".
			line = line.Substring(0, line.Length - 2);
			// For that one-column case the result is "UPDATE a SET a.[Void_] = b.[Void_] FROM
			// [Forms2020].[1095-C] a INNER JOIN @rows b ON a.[Id] = b.Id". This method neither
			// executes the text nor binds any value for @rows.
			return line + fromLine + onLine;
		}
		#endregion
	}
}
