/*
 * Builds the text of a single INSERT ... SELECT statement that copies rows from @rows into
 * [Forms2020].[1095-C]. It lists only the columns the lookup reports for "1095-C_tbl".
 * GetInsertSql first asks GetTableParameterColumnNames for those names and loads them into a set.
 * It then walks a fixed list of column literals, appending each one the set contains to two
 * parallel strings: the target column list and the SELECT list. Finally it trims the trailing
 * separators and joins the two strings. No state is kept between calls, so every call repeats the
 * lookup and rebuilds the text from scratch.
 */
using DorbeVo;
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Linq;


namespace RalriTo.Forms2020
{
	public partial class _1095_C_DatabaseOperations : IDatabaseOperations
	{
		private string GetInsertSql()
		{
			// The lookup uses the name "1095-C_tbl" in schema "Forms2020", while the statement
			// writes into [Forms2020].[1095-C]. So the columns chosen are the ones reported for
			// "1095-C_tbl", not ones read from the target table. Any exception thrown by the
			// lookup leaves this method unhandled and reaches the caller. If the lookup returns a
			// null reference, the foreach below throws NullReferenceException.
			var columnNames = GetTableParameterColumnNames("Forms2020", "1095-C_tbl");

			// The parameterless HashSet<string> uses the default string comparer, which is ordinal
			// and case-sensitive. A reported name "void_" therefore does not satisfy the check for
			// "Void_". Repeated names collapse into one entry, so a duplicate in the lookup result
			// cannot make a column appear twice. Hash lookups keep the several hundred Contains
			// checks below cheap.
			HashSet<string> columnSet = new HashSet<string>();
			// Copies every reported name into the set. If the lookup yields nothing, the set stays
			// empty, no branch fires, and the result lists only [Id].
			foreach (var columnName in columnNames)
			{
				columnSet.Add(columnName);
			}


			// Collects the target column list. It opens the parenthesis that the start of the
			// values string later closes.
			string results =                    "INSERT INTO [Forms2020].[1095-C] (";
			// Collects the SELECT list. Its leading ") " closes the column list when the two
			// strings are joined at the end, so the statement reads "(cols) SELECT cols".
			string values  = ") SELECT ";
			// [Id] is appended to both lists with no check against the set, so it is always
			// copied, and @rows must always supply an [Id] column. Because of this, both strings
			// always end in ", " before the trim at the end, so cutting two characters there can
			// never reach "(" or "SELECT".
			results += "[Id], ";
			values += "[Id], ";
			// Each branch writes the same bracketed literal to both strings in the same step.
			// INSERT ... SELECT matches values to columns by position, so a name added to only one
			// string would shift every later value into the wrong column or cause a column-count
			// error. The names written come from these literals, never from the lookup. A reported
			// name with no branch here is left out, and a branch whose name is not reported adds
			// nothing.
			if (columnSet.Contains("Corrected_")) { results += "[Corrected_], ";        values += "[Corrected_], ";	}
			if (columnSet.Contains("Void_")) { results += "[Void_], ";        values += "[Void_], ";	}
			if (columnSet.Contains("Employee_First_name_")) { results += "[Employee_First_name_], ";        values += "[Employee_First_name_], ";	}
			if (columnSet.Contains("Employee_Middle_name_")) { results += "[Employee_Middle_name_], ";        values += "[Employee_Middle_name_], ";	}
			if (columnSet.Contains("Employee_Last_name_")) { results += "[Employee_Last_name_], ";        values += "[Employee_Last_name_], ";	}
			// Paired branch: when the base name is reported, its "__enc" companion is appended
			// right after it with no check of its own. A set holding "Employee_SSN_" adds
			// "[Employee_SSN_], [Employee_SSN__enc], " to both strings, so @rows and the target
			// must both carry the companion column whenever the base one is reported.
			if (columnSet.Contains("Employee_SSN_"))
			{
				results += "[Employee_SSN_], ";
				values += "[Employee_SSN_], ";
				results += "[Employee_SSN__enc], ";
				values += "[Employee_SSN__enc], ";
			}
			// Where a branch sits decides where its column appears in both lists. Since the two
			// lists follow the same order, that order does not have to match the physical column
			// order of the table.
			if (columnSet.Contains("ALE_Name")) { results += "[ALE_Name], ";        values += "[ALE_Name], ";	}
			if (columnSet.Contains("Employee_Street_Addresses")) { results += "[Employee_Street_Addresses], ";        values += "[Employee_Street_Addresses], ";	}
			if (columnSet.Contains("ALE_Street_Addresses")) { results += "[ALE_Street_Addresses], ";        values += "[ALE_Street_Addresses], ";	}
			if (columnSet.Contains("Employee_City_town_")) { results += "[Employee_City_town_], ";        values += "[Employee_City_town_], ";	}
			if (columnSet.Contains("Employee_State_Province_")) { results += "[Employee_State_Province_], ";        values += "[Employee_State_Province_], ";	}
			if (columnSet.Contains("Employee_Country_")) { results += "[Employee_Country_], ";        values += "[Employee_Country_], ";	}
			if (columnSet.Contains("Employee_ZIP_Foreign_Code_")) { results += "[Employee_ZIP_Foreign_Code_], ";        values += "[Employee_ZIP_Foreign_Code_], ";	}
			// Only the base name is tested. If the set held "Employer_EIN__enc" but not
			// "Employer_EIN_", neither column would be written.
			if (columnSet.Contains("Employer_EIN_"))
			{
				results += "[Employer_EIN_], ";
				values += "[Employer_EIN_], ";
				results += "[Employer_EIN__enc], ";
				values += "[Employer_EIN__enc], ";
			}
			if (columnSet.Contains("ALE_City_Town_")) { results += "[ALE_City_Town_], ";        values += "[ALE_City_Town_], ";	}
			if (columnSet.Contains("ALE_State_province_")) { results += "[ALE_State_province_], ";        values += "[ALE_State_province_], ";	}
			if (columnSet.Contains("ALE_Country_")) { results += "[ALE_Country_], ";        values += "[ALE_Country_], ";	}
			if (columnSet.Contains("ALE_ZIP_Foreign_")) { results += "[ALE_ZIP_Foreign_], ";        values += "[ALE_ZIP_Foreign_], ";	}
			if (columnSet.Contains("Plan_start_month_fmt_")) { results += "[Plan_start_month_fmt_], ";        values += "[Plan_start_month_fmt_], ";	}
			// Each name is tested once, on its own. Every name must keep to a single branch,
			// because a second match would list the same column twice in the INSERT list, and SQL
			// Server rejects that statement.
			if (columnSet.Contains("_12months_Offer_Coverage_")) { results += "[_12months_Offer_Coverage_], ";        values += "[_12months_Offer_Coverage_], ";	}
			// The twelve monthly checks are independent. A set holding only "Jan_Coverage_" and
			// "Mar_Coverage_" adds "[Jan_Coverage_], [Mar_Coverage_], " and skips the other ten
			// months without leaving gaps or placeholders.
			if (columnSet.Contains("Jan_Coverage_")) { results += "[Jan_Coverage_], ";        values += "[Jan_Coverage_], ";	}
			if (columnSet.Contains("Feb_Coverage_")) { results += "[Feb_Coverage_], ";        values += "[Feb_Coverage_], ";	}
			if (columnSet.Contains("Mar_Coverage_")) { results += "[Mar_Coverage_], ";        values += "[Mar_Coverage_], ";	}
			if (columnSet.Contains("Apr_Coverage_")) { results += "[Apr_Coverage_], ";        values += "[Apr_Coverage_], ";	}
			if (columnSet.Contains("May_Coverage_")) { results += "[May_Coverage_], ";        values += "[May_Coverage_], ";	}
			if (columnSet.Contains("Jun_Coverage_")) { results += "[Jun_Coverage_], ";        values += "[Jun_Coverage_], ";	}
			if (columnSet.Contains("Jul_Coverage_")) { results += "[Jul_Coverage_], ";        values += "[Jul_Coverage_], ";	}
			if (columnSet.Contains("Aug_Coverage_")) { results += "[Aug_Coverage_], ";        values += "[Aug_Coverage_], ";	}
			if (columnSet.Contains("Sept_Coverage_")) { results += "[Sept_Coverage_], ";        values += "[Sept_Coverage_], ";	}
			if (columnSet.Contains("Oct_Coverage_")) { results += "[Oct_Coverage_], ";        values += "[Oct_Coverage_], ";	}
			if (columnSet.Contains("Nov_Coverage_")) { results += "[Nov_Coverage_], ";        values += "[Nov_Coverage_], ";	}
			if (columnSet.Contains("Dec_Coverage_")) { results += "[Dec_Coverage_], ";        values += "[Dec_Coverage_], ";	}
			// Matching is exact on the whole literal. For example, this block uses "Sept" for
			// September, so a reported "Employee_Contr_Sep_" would match nothing and would be
			// dropped from the statement.
			if (columnSet.Contains("Employee_Contr_12Months_")) { results += "[Employee_Contr_12Months_], ";        values += "[Employee_Contr_12Months_], ";	}
			if (columnSet.Contains("Employee_Contr_Jan_")) { results += "[Employee_Contr_Jan_], ";        values += "[Employee_Contr_Jan_], ";	}
			if (columnSet.Contains("Employee_Contr_Feb_")) { results += "[Employee_Contr_Feb_], ";        values += "[Employee_Contr_Feb_], ";	}
			if (columnSet.Contains("Employee_Contr_Mar_")) { results += "[Employee_Contr_Mar_], ";        values += "[Employee_Contr_Mar_], ";	}
			if (columnSet.Contains("Employee_Contr_Apr_")) { results += "[Employee_Contr_Apr_], ";        values += "[Employee_Contr_Apr_], ";	}
			if (columnSet.Contains("Employee_Contr_May_")) { results += "[Employee_Contr_May_], ";        values += "[Employee_Contr_May_], ";	}
			if (columnSet.Contains("Employee_Contr_Jun_")) { results += "[Employee_Contr_Jun_], ";        values += "[Employee_Contr_Jun_], ";	}
			if (columnSet.Contains("Employee_Contr_Jul_")) { results += "[Employee_Contr_Jul_], ";        values += "[Employee_Contr_Jul_], ";	}
			if (columnSet.Contains("Employee_Contr_Aug_")) { results += "[Employee_Contr_Aug_], ";        values += "[Employee_Contr_Aug_], ";	}
			if (columnSet.Contains("Employee_Contr_Sept_")) { results += "[Employee_Contr_Sept_], ";        values += "[Employee_Contr_Sept_], ";	}
			if (columnSet.Contains("Employee_Contr_Oct_")) { results += "[Employee_Contr_Oct_], ";        values += "[Employee_Contr_Oct_], ";	}
			if (columnSet.Contains("Employee_Contr_Nov_")) { results += "[Employee_Contr_Nov_], ";        values += "[Employee_Contr_Nov_], ";	}
			if (columnSet.Contains("Employee_Contr_Dec_")) { results += "[Employee_Contr_Dec_], ";        values += "[Employee_Contr_Dec_], ";	}
			if (columnSet.Contains("Safe_Habor_Other_Relieve_")) { results += "[Safe_Habor_Other_Relieve_], ";        values += "[Safe_Habor_Other_Relieve_], ";	}
			// Same independent per-month checks as above, keyed on the "Section_4980H_" prefix
			// with "Sept" for September.
			if (columnSet.Contains("Section_4980H_Jan_")) { results += "[Section_4980H_Jan_], ";        values += "[Section_4980H_Jan_], ";	}
			if (columnSet.Contains("Section_4980H_Feb_")) { results += "[Section_4980H_Feb_], ";        values += "[Section_4980H_Feb_], ";	}
			if (columnSet.Contains("Section_4980H_Mar_")) { results += "[Section_4980H_Mar_], ";        values += "[Section_4980H_Mar_], ";	}
			if (columnSet.Contains("Section_4980H_Apr_")) { results += "[Section_4980H_Apr_], ";        values += "[Section_4980H_Apr_], ";	}
			if (columnSet.Contains("Section_4980H_May_")) { results += "[Section_4980H_May_], ";        values += "[Section_4980H_May_], ";	}
			if (columnSet.Contains("Section_4980H_Jun_")) { results += "[Section_4980H_Jun_], ";        values += "[Section_4980H_Jun_], ";	}
			if (columnSet.Contains("Section_4980H_Jul_")) { results += "[Section_4980H_Jul_], ";        values += "[Section_4980H_Jul_], ";	}
			if (columnSet.Contains("Section_4980H_Aug_")) { results += "[Section_4980H_Aug_], ";        values += "[Section_4980H_Aug_], ";	}
			if (columnSet.Contains("Section_4980H_Sept_")) { results += "[Section_4980H_Sept_], ";        values += "[Section_4980H_Sept_], ";	}
			if (columnSet.Contains("Section_4980H_Oct_")) { results += "[Section_4980H_Oct_], ";        values += "[Section_4980H_Oct_], ";	}
			if (columnSet.Contains("Section_4980H_Nov_")) { results += "[Section_4980H_Nov_], ";        values += "[Section_4980H_Nov_], ";	}
			if (columnSet.Contains("Section_4980H_Dec_")) { results += "[Section_4980H_Dec_], ";        values += "[Section_4980H_Dec_], ";	}
			// "ZIP_code_" and the monthly "Zip_code_..." names differ in case. Under the ordinal
			// comparer they are separate entries, so each literal's casing must match the reported
			// name exactly.
			if (columnSet.Contains("ZIP_code_")) { results += "[ZIP_code_], ";        values += "[ZIP_code_], ";	}
			if (columnSet.Contains("Zip_code_january_")) { results += "[Zip_code_january_], ";        values += "[Zip_code_january_], ";	}
			if (columnSet.Contains("Zip_code_february_")) { results += "[Zip_code_february_], ";        values += "[Zip_code_february_], ";	}
			if (columnSet.Contains("Zip_code_march_")) { results += "[Zip_code_march_], ";        values += "[Zip_code_march_], ";	}
			if (columnSet.Contains("Zip_code_april_")) { results += "[Zip_code_april_], ";        values += "[Zip_code_april_], ";	}
			if (columnSet.Contains("Zip_code_may_")) { results += "[Zip_code_may_], ";        values += "[Zip_code_may_], ";	}
			if (columnSet.Contains("Zip_code_june_")) { results += "[Zip_code_june_], ";        values += "[Zip_code_june_], ";	}
			if (columnSet.Contains("Zip_code_july_")) { results += "[Zip_code_july_], ";        values += "[Zip_code_july_], ";	}
			// The monthly ZIP names mix full month names ("january") with short forms ("aug",
			// "sept"). Each literal is matched exactly as written.
			if (columnSet.Contains("Zip_code_aug_")) { results += "[Zip_code_aug_], ";        values += "[Zip_code_aug_], ";	}
			if (columnSet.Contains("Zip_code_sept_")) { results += "[Zip_code_sept_], ";        values += "[Zip_code_sept_], ";	}
			if (columnSet.Contains("Zip_code_oct_")) { results += "[Zip_code_oct_], ";        values += "[Zip_code_oct_], ";	}
			if (columnSet.Contains("Zip_code_nov_")) { results += "[Zip_code_nov_], ";        values += "[Zip_code_nov_], ";	}
			if (columnSet.Contains("Zip_code_dec_")) { results += "[Zip_code_dec_], ";        values += "[Zip_code_dec_], ";	}
			// The double underscore is part of the literal, and the reported name must contain it
			// to match.
			if (columnSet.Contains("Employee__Age_Jan_First_")) { results += "[Employee__Age_Jan_First_], ";        values += "[Employee__Age_Jan_First_], ";	}
			// The branch fires only for the exact spelling "Emploee_Street_Address2". The
			// statement reads and writes the column under that same name.
			if (columnSet.Contains("Emploee_Street_Address2")) { results += "[Emploee_Street_Address2], ";        values += "[Emploee_Street_Address2], ";	}
			if (columnSet.Contains("Recipient_email_")) { results += "[Recipient_email_], ";        values += "[Recipient_email_], ";	}
			if (columnSet.Contains("Recipient_phone_")) { results += "[Recipient_phone_], ";        values += "[Recipient_phone_], ";	}
			if (columnSet.Contains("Payer_email_")) { results += "[Payer_email_], ";        values += "[Payer_email_], ";	}
			if (columnSet.Contains("Employers_address_2")) { results += "[Employers_address_2], ";        values += "[Employers_address_2], ";	}
			if (columnSet.Contains("Employees_suffix_")) { results += "[Employees_suffix_], ";        values += "[Employees_suffix_], ";	}
			if (columnSet.Contains("Employer_Tel_number_")) { results += "[Employer_Tel_number_], ";        values += "[Employer_Tel_number_], ";	}
			// Paired branch for the numbered group 7: "[Covered_DOB7_], [Covered_DOB7__enc], " is
			// added when the base name is reported. The numbered DOB pairs are spread across the
			// method rather than kept together.
			if (columnSet.Contains("Covered_DOB7_"))
			{
				results += "[Covered_DOB7_], ";
				values += "[Covered_DOB7_], ";
				results += "[Covered_DOB7__enc], ";
				values += "[Covered_DOB7__enc], ";
			}
			// Group 7 monthly flags are checked from December back to January, with the all-months
			// flag in between. The order only fixes where each name lands in both lists.
			if (columnSet.Contains("Dec7_")) { results += "[Dec7_], ";        values += "[Dec7_], ";	}
			if (columnSet.Contains("Nov7_")) { results += "[Nov7_], ";        values += "[Nov7_], ";	}
			if (columnSet.Contains("Oct7_")) { results += "[Oct7_], ";        values += "[Oct7_], ";	}
			if (columnSet.Contains("Sep7_")) { results += "[Sep7_], ";        values += "[Sep7_], ";	}
			if (columnSet.Contains("Aug7_")) { results += "[Aug7_], ";        values += "[Aug7_], ";	}
			if (columnSet.Contains("Jul7_")) { results += "[Jul7_], ";        values += "[Jul7_], ";	}
			if (columnSet.Contains("Jun7_")) { results += "[Jun7_], ";        values += "[Jun7_], ";	}
			if (columnSet.Contains("May7_")) { results += "[May7_], ";        values += "[May7_], ";	}
			if (columnSet.Contains("Apr7_")) { results += "[Apr7_], ";        values += "[Apr7_], ";	}
			if (columnSet.Contains("Mar7_")) { results += "[Mar7_], ";        values += "[Mar7_], ";	}
			if (columnSet.Contains("Feb7_")) { results += "[Feb7_], ";        values += "[Feb7_], ";	}
			if (columnSet.Contains("Jan7_")) { results += "[Jan7_], ";        values += "[Jan7_], ";	}
			if (columnSet.Contains("Covered_all_12_months7_")) { results += "[Covered_all_12_months7_], ";        values += "[Covered_all_12_months7_], ";	}
			// The name parts for group 7 are checked as last, middle, then first. Each part is
			// optional on its own.
			if (columnSet.Contains("Covered_LastName7_")) { results += "[Covered_LastName7_], ";        values += "[Covered_LastName7_], ";	}
			if (columnSet.Contains("Covered_MiddleInitial7_")) { results += "[Covered_MiddleInitial7_], ";        values += "[Covered_MiddleInitial7_], ";	}
			if (columnSet.Contains("Covered_FirstName7_")) { results += "[Covered_FirstName7_], ";        values += "[Covered_FirstName7_], ";	}
			// Companion rule again: when "Covered_SSN_TIN7_" is reported, "Covered_SSN_TIN7__enc"
			// is written too, whether or not it was reported.
			if (columnSet.Contains("Covered_SSN_TIN7_"))
			{
				results += "[Covered_SSN_TIN7_], ";
				values += "[Covered_SSN_TIN7_], ";
				results += "[Covered_SSN_TIN7__enc], ";
				values += "[Covered_SSN_TIN7__enc], ";
			}
			// DOB pairs for groups 13 down to 8 follow. Each pair is tested only on its base name,
			// and each adds two columns to both lists when it fires.
			if (columnSet.Contains("Covered_DOB13_"))
			{
				results += "[Covered_DOB13_], ";
				values += "[Covered_DOB13_], ";
				results += "[Covered_DOB13__enc], ";
				values += "[Covered_DOB13__enc], ";
			}
			if (columnSet.Contains("Covered_DOB12_"))
			{
				results += "[Covered_DOB12_], ";
				values += "[Covered_DOB12_], ";
				results += "[Covered_DOB12__enc], ";
				values += "[Covered_DOB12__enc], ";
			}
			if (columnSet.Contains("Covered_DOB11_"))
			{
				results += "[Covered_DOB11_], ";
				values += "[Covered_DOB11_], ";
				results += "[Covered_DOB11__enc], ";
				values += "[Covered_DOB11__enc], ";
			}
			if (columnSet.Contains("Covered_DOB10_"))
			{
				results += "[Covered_DOB10_], ";
				values += "[Covered_DOB10_], ";
				results += "[Covered_DOB10__enc], ";
				values += "[Covered_DOB10__enc], ";
			}
			if (columnSet.Contains("Covered_DOB9_"))
			{
				results += "[Covered_DOB9_], ";
				values += "[Covered_DOB9_], ";
				results += "[Covered_DOB9__enc], ";
				values += "[Covered_DOB9__enc], ";
			}
			if (columnSet.Contains("Covered_DOB8_"))
			{
				results += "[Covered_DOB8_], ";
				values += "[Covered_DOB8_], ";
				results += "[Covered_DOB8__enc], ";
				values += "[Covered_DOB8__enc], ";
			}
			// The month checks for groups 13 down to 8 are interleaved; for example, "Jun12_" sits
			// among the group 13 checks and "May10_" among the group 11 checks. Position does not
			// affect which value goes where, because both lists get the name in the same step.
			if (columnSet.Contains("Mar13_")) { results += "[Mar13_], ";        values += "[Mar13_], ";	}
			if (columnSet.Contains("Jun13_")) { results += "[Jun13_], ";        values += "[Jun13_], ";	}
			if (columnSet.Contains("May13_")) { results += "[May13_], ";        values += "[May13_], ";	}
			if (columnSet.Contains("Dec13_")) { results += "[Dec13_], ";        values += "[Dec13_], ";	}
			if (columnSet.Contains("Nov13_")) { results += "[Nov13_], ";        values += "[Nov13_], ";	}
			if (columnSet.Contains("Oct13_")) { results += "[Oct13_], ";        values += "[Oct13_], ";	}
			if (columnSet.Contains("Sep13_")) { results += "[Sep13_], ";        values += "[Sep13_], ";	}
			if (columnSet.Contains("Aug13_")) { results += "[Aug13_], ";        values += "[Aug13_], ";	}
			if (columnSet.Contains("Jul13_")) { results += "[Jul13_], ";        values += "[Jul13_], ";	}
			if (columnSet.Contains("Jun12_")) { results += "[Jun12_], ";        values += "[Jun12_], ";	}
			if (columnSet.Contains("Apr13_")) { results += "[Apr13_], ";        values += "[Apr13_], ";	}
			if (columnSet.Contains("Feb13_")) { results += "[Feb13_], ";        values += "[Feb13_], ";	}
			// The all-months flag for each group is an ordinary single-column check, placed
			// between that group's month checks.
			if (columnSet.Contains("Covered_all_12_months13_")) { results += "[Covered_all_12_months13_], ";        values += "[Covered_all_12_months13_], ";	}
			if (columnSet.Contains("Jan13_")) { results += "[Jan13_], ";        values += "[Jan13_], ";	}
			if (columnSet.Contains("May12_")) { results += "[May12_], ";        values += "[May12_], ";	}
			if (columnSet.Contains("Dec12_")) { results += "[Dec12_], ";        values += "[Dec12_], ";	}
			if (columnSet.Contains("Nov12_")) { results += "[Nov12_], ";        values += "[Nov12_], ";	}
			if (columnSet.Contains("Oct12_")) { results += "[Oct12_], ";        values += "[Oct12_], ";	}
			if (columnSet.Contains("Sep12_")) { results += "[Sep12_], ";        values += "[Sep12_], ";	}
			if (columnSet.Contains("Aug12_")) { results += "[Aug12_], ";        values += "[Aug12_], ";	}
			if (columnSet.Contains("Jul12_")) { results += "[Jul12_], ";        values += "[Jul12_], ";	}
			if (columnSet.Contains("Apr12_")) { results += "[Apr12_], ";        values += "[Apr12_], ";	}
			if (columnSet.Contains("Mar12_")) { results += "[Mar12_], ";        values += "[Mar12_], ";	}
			if (columnSet.Contains("Feb12_")) { results += "[Feb12_], ";        values += "[Feb12_], ";	}
			if (columnSet.Contains("Covered_all_12_months12_")) { results += "[Covered_all_12_months12_], ";        values += "[Covered_all_12_months12_], ";	}
			// The group 12 checks end here. Its June and May entries appear earlier in the
			// sequence, so a group's columns are not contiguous in the generated lists.
			if (columnSet.Contains("Jan12_")) { results += "[Jan12_], ";        values += "[Jan12_], ";	}
			if (columnSet.Contains("May11_")) { results += "[May11_], ";        values += "[May11_], ";	}
			if (columnSet.Contains("Dec11_")) { results += "[Dec11_], ";        values += "[Dec11_], ";	}
			if (columnSet.Contains("Nov11_")) { results += "[Nov11_], ";        values += "[Nov11_], ";	}
			if (columnSet.Contains("Oct11_")) { results += "[Oct11_], ";        values += "[Oct11_], ";	}
			if (columnSet.Contains("Sep11_")) { results += "[Sep11_], ";        values += "[Sep11_], ";	}
			if (columnSet.Contains("Aug11_")) { results += "[Aug11_], ";        values += "[Aug11_], ";	}
			if (columnSet.Contains("Jul11_")) { results += "[Jul11_], ";        values += "[Jul11_], ";	}
			if (columnSet.Contains("Jun11_")) { results += "[Jun11_], ";        values += "[Jun11_], ";	}
			// This is the only check for "May10_", even though it sits among the group 11 checks.
			// Moving it is harmless as long as it stays a single check.
			if (columnSet.Contains("May10_")) { results += "[May10_], ";        values += "[May10_], ";	}
			if (columnSet.Contains("Apr11_")) { results += "[Apr11_], ";        values += "[Apr11_], ";	}
			if (columnSet.Contains("Mar11_")) { results += "[Mar11_], ";        values += "[Mar11_], ";	}
			if (columnSet.Contains("Feb11_")) { results += "[Feb11_], ";        values += "[Feb11_], ";	}
			if (columnSet.Contains("Covered_all_12_months11_")) { results += "[Covered_all_12_months11_], ";        values += "[Covered_all_12_months11_], ";	}
			if (columnSet.Contains("Jan11_")) { results += "[Jan11_], ";        values += "[Jan11_], ";	}
			if (columnSet.Contains("Dec10_")) { results += "[Dec10_], ";        values += "[Dec10_], ";	}
			if (columnSet.Contains("Nov10_")) { results += "[Nov10_], ";        values += "[Nov10_], ";	}
			if (columnSet.Contains("Oct10_")) { results += "[Oct10_], ";        values += "[Oct10_], ";	}
			if (columnSet.Contains("Sep10_")) { results += "[Sep10_], ";        values += "[Sep10_], ";	}
			if (columnSet.Contains("Aug10_")) { results += "[Aug10_], ";        values += "[Aug10_], ";	}
			if (columnSet.Contains("Jul10_")) { results += "[Jul10_], ";        values += "[Jul10_], ";	}
			if (columnSet.Contains("Jun10_")) { results += "[Jun10_], ";        values += "[Jun10_], ";	}
			if (columnSet.Contains("Apr10_")) { results += "[Apr10_], ";        values += "[Apr10_], ";	}
			if (columnSet.Contains("Mar10_")) { results += "[Mar10_], ";        values += "[Mar10_], ";	}
			if (columnSet.Contains("Feb10_")) { results += "[Feb10_], ";        values += "[Feb10_], ";	}
			if (columnSet.Contains("Covered_all_12_months10_")) { results += "[Covered_all_12_months10_], ";        values += "[Covered_all_12_months10_], ";	}
			if (columnSet.Contains("Jan10_")) { results += "[Jan10_], ";        values += "[Jan10_], ";	}
			// Group 9 months are checked December back to February, then the all-months flag, then
			// January.
			if (columnSet.Contains("Dec9_")) { results += "[Dec9_], ";        values += "[Dec9_], ";	}
			if (columnSet.Contains("Nov9_")) { results += "[Nov9_], ";        values += "[Nov9_], ";	}
			if (columnSet.Contains("Oct9_")) { results += "[Oct9_], ";        values += "[Oct9_], ";	}
			if (columnSet.Contains("Sep9_")) { results += "[Sep9_], ";        values += "[Sep9_], ";	}
			if (columnSet.Contains("Aug9_")) { results += "[Aug9_], ";        values += "[Aug9_], ";	}
			if (columnSet.Contains("Jul9_")) { results += "[Jul9_], ";        values += "[Jul9_], ";	}
			if (columnSet.Contains("Jun9_")) { results += "[Jun9_], ";        values += "[Jun9_], ";	}
			if (columnSet.Contains("May9_")) { results += "[May9_], ";        values += "[May9_], ";	}
			if (columnSet.Contains("Apr9_")) { results += "[Apr9_], ";        values += "[Apr9_], ";	}
			if (columnSet.Contains("Mar9_")) { results += "[Mar9_], ";        values += "[Mar9_], ";	}
			if (columnSet.Contains("Feb9_")) { results += "[Feb9_], ";        values += "[Feb9_], ";	}
			if (columnSet.Contains("Covered_all_12_months9_")) { results += "[Covered_all_12_months9_], ";        values += "[Covered_all_12_months9_], ";	}
			if (columnSet.Contains("Jan9_")) { results += "[Jan9_], ";        values += "[Jan9_], ";	}
			// Group 8 follows the same order as group 9.
			if (columnSet.Contains("Dec8_")) { results += "[Dec8_], ";        values += "[Dec8_], ";	}
			if (columnSet.Contains("Nov8_")) { results += "[Nov8_], ";        values += "[Nov8_], ";	}
			if (columnSet.Contains("Oct8_")) { results += "[Oct8_], ";        values += "[Oct8_], ";	}
			if (columnSet.Contains("Sep8_")) { results += "[Sep8_], ";        values += "[Sep8_], ";	}
			if (columnSet.Contains("Aug8_")) { results += "[Aug8_], ";        values += "[Aug8_], ";	}
			if (columnSet.Contains("Jul8_")) { results += "[Jul8_], ";        values += "[Jul8_], ";	}
			if (columnSet.Contains("Jun8_")) { results += "[Jun8_], ";        values += "[Jun8_], ";	}
			if (columnSet.Contains("May8_")) { results += "[May8_], ";        values += "[May8_], ";	}
			if (columnSet.Contains("Apr8_")) { results += "[Apr8_], ";        values += "[Apr8_], ";	}
			if (columnSet.Contains("Mar8_")) { results += "[Mar8_], ";        values += "[Mar8_], ";	}
			if (columnSet.Contains("Feb8_")) { results += "[Feb8_], ";        values += "[Feb8_], ";	}
			if (columnSet.Contains("Covered_all_12_months8_")) { results += "[Covered_all_12_months8_], ";        values += "[Covered_all_12_months8_], ";	}
			if (columnSet.Contains("Jan8_")) { results += "[Jan8_], ";        values += "[Jan8_], ";	}
			// First, middle and last names for groups 13 down to 8 are checked three at a time per
			// group, each name on its own.
			if (columnSet.Contains("Covered_FirstName13_")) { results += "[Covered_FirstName13_], ";        values += "[Covered_FirstName13_], ";	}
			if (columnSet.Contains("Covered_MiddleInitial13_")) { results += "[Covered_MiddleInitial13_], ";        values += "[Covered_MiddleInitial13_], ";	}
			if (columnSet.Contains("Covered_LastName13_")) { results += "[Covered_LastName13_], ";        values += "[Covered_LastName13_], ";	}
			if (columnSet.Contains("Covered_FirstName12_")) { results += "[Covered_FirstName12_], ";        values += "[Covered_FirstName12_], ";	}
			if (columnSet.Contains("Covered_MiddleInitial12_")) { results += "[Covered_MiddleInitial12_], ";        values += "[Covered_MiddleInitial12_], ";	}
			if (columnSet.Contains("Covered_LastName12_")) { results += "[Covered_LastName12_], ";        values += "[Covered_LastName12_], ";	}
			if (columnSet.Contains("Covered_FirstName11_")) { results += "[Covered_FirstName11_], ";        values += "[Covered_FirstName11_], ";	}
			if (columnSet.Contains("Covered_MiddleInitial11_")) { results += "[Covered_MiddleInitial11_], ";        values += "[Covered_MiddleInitial11_], ";	}
			if (columnSet.Contains("Covered_LastName11_")) { results += "[Covered_LastName11_], ";        values += "[Covered_LastName11_], ";	}
			if (columnSet.Contains("Covered_FirstName10_")) { results += "[Covered_FirstName10_], ";        values += "[Covered_FirstName10_], ";	}
			if (columnSet.Contains("Covered_MiddleInitial10_")) { results += "[Covered_MiddleInitial10_], ";        values += "[Covered_MiddleInitial10_], ";	}
			if (columnSet.Contains("Covered_LastName10_")) { results += "[Covered_LastName10_], ";        values += "[Covered_LastName10_], ";	}
			if (columnSet.Contains("Covered_FirstName9_")) { results += "[Covered_FirstName9_], ";        values += "[Covered_FirstName9_], ";	}
			if (columnSet.Contains("Covered_MiddleInitial9_")) { results += "[Covered_MiddleInitial9_], ";        values += "[Covered_MiddleInitial9_], ";	}
			if (columnSet.Contains("Covered_LastName9_")) { results += "[Covered_LastName9_], ";        values += "[Covered_LastName9_], ";	}
			if (columnSet.Contains("Covered_FirstName8_")) { results += "[Covered_FirstName8_], ";        values += "[Covered_FirstName8_], ";	}
			if (columnSet.Contains("Covered_MiddleInitial8_")) { results += "[Covered_MiddleInitial8_], ";        values += "[Covered_MiddleInitial8_], ";	}
			if (columnSet.Contains("Covered_LastName8_")) { results += "[Covered_LastName8_], ";        values += "[Covered_LastName8_], ";	}
			// SSN_TIN pairs for groups 13, 12, 10, 8, 11 and 9 appear in that order. That order
			// carries into both lists and has no other effect.
			if (columnSet.Contains("Covered_SSN_TIN13_"))
			{
				results += "[Covered_SSN_TIN13_], ";
				values += "[Covered_SSN_TIN13_], ";
				results += "[Covered_SSN_TIN13__enc], ";
				values += "[Covered_SSN_TIN13__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN12_"))
			{
				results += "[Covered_SSN_TIN12_], ";
				values += "[Covered_SSN_TIN12_], ";
				results += "[Covered_SSN_TIN12__enc], ";
				values += "[Covered_SSN_TIN12__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN10_"))
			{
				results += "[Covered_SSN_TIN10_], ";
				values += "[Covered_SSN_TIN10_], ";
				results += "[Covered_SSN_TIN10__enc], ";
				values += "[Covered_SSN_TIN10__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN8_"))
			{
				results += "[Covered_SSN_TIN8_], ";
				values += "[Covered_SSN_TIN8_], ";
				results += "[Covered_SSN_TIN8__enc], ";
				values += "[Covered_SSN_TIN8__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN11_"))
			{
				results += "[Covered_SSN_TIN11_], ";
				values += "[Covered_SSN_TIN11_], ";
				results += "[Covered_SSN_TIN11__enc], ";
				values += "[Covered_SSN_TIN11__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN9_"))
			{
				results += "[Covered_SSN_TIN9_], ";
				values += "[Covered_SSN_TIN9_], ";
				results += "[Covered_SSN_TIN9__enc], ";
				values += "[Covered_SSN_TIN9__enc], ";
			}
			// Groups 6 and 5 have their own month ordering (Dec, Oct, Sep, Aug, Jul, Jun, May,
			// Jan, Nov, Feb, Apr, Mar). Every month still appears once per group.
			if (columnSet.Contains("Dec6_")) { results += "[Dec6_], ";        values += "[Dec6_], ";	}
			if (columnSet.Contains("Oct6_")) { results += "[Oct6_], ";        values += "[Oct6_], ";	}
			if (columnSet.Contains("Sep6_")) { results += "[Sep6_], ";        values += "[Sep6_], ";	}
			if (columnSet.Contains("Aug6_")) { results += "[Aug6_], ";        values += "[Aug6_], ";	}
			if (columnSet.Contains("Jul6_")) { results += "[Jul6_], ";        values += "[Jul6_], ";	}
			if (columnSet.Contains("Jun6_")) { results += "[Jun6_], ";        values += "[Jun6_], ";	}
			if (columnSet.Contains("May6_")) { results += "[May6_], ";        values += "[May6_], ";	}
			if (columnSet.Contains("Jan6_")) { results += "[Jan6_], ";        values += "[Jan6_], ";	}
			if (columnSet.Contains("Nov6_")) { results += "[Nov6_], ";        values += "[Nov6_], ";	}
			if (columnSet.Contains("Feb6_")) { results += "[Feb6_], ";        values += "[Feb6_], ";	}
			if (columnSet.Contains("Apr6_")) { results += "[Apr6_], ";        values += "[Apr6_], ";	}
			if (columnSet.Contains("Mar6_")) { results += "[Mar6_], ";        values += "[Mar6_], ";	}
			if (columnSet.Contains("Dec5_")) { results += "[Dec5_], ";        values += "[Dec5_], ";	}
			if (columnSet.Contains("Oct5_")) { results += "[Oct5_], ";        values += "[Oct5_], ";	}
			if (columnSet.Contains("Sep5_")) { results += "[Sep5_], ";        values += "[Sep5_], ";	}
			if (columnSet.Contains("Aug5_")) { results += "[Aug5_], ";        values += "[Aug5_], ";	}
			if (columnSet.Contains("Jul5_")) { results += "[Jul5_], ";        values += "[Jul5_], ";	}
			if (columnSet.Contains("Jun5_")) { results += "[Jun5_], ";        values += "[Jun5_], ";	}
			if (columnSet.Contains("May5_")) { results += "[May5_], ";        values += "[May5_], ";	}
			if (columnSet.Contains("Jan5_")) { results += "[Jan5_], ";        values += "[Jan5_], ";	}
			if (columnSet.Contains("Nov5_")) { results += "[Nov5_], ";        values += "[Nov5_], ";	}
			if (columnSet.Contains("Feb5_")) { results += "[Feb5_], ";        values += "[Feb5_], ";	}
			if (columnSet.Contains("Apr5_")) { results += "[Apr5_], ";        values += "[Apr5_], ";	}
			if (columnSet.Contains("Mar5_")) { results += "[Mar5_], ";        values += "[Mar5_], ";	}
			// The all-months flags for groups 6 and 5 are checked after both groups' months rather
			// than inside them.
			if (columnSet.Contains("Covered_all_12_months6_")) { results += "[Covered_all_12_months6_], ";        values += "[Covered_all_12_months6_], ";	}
			if (columnSet.Contains("Covered_all_12_months5_")) { results += "[Covered_all_12_months5_], ";        values += "[Covered_all_12_months5_], ";	}
			// Groups 4 and 3 repeat the pattern, with group 4 starting at November before
			// December.
			if (columnSet.Contains("Nov4_")) { results += "[Nov4_], ";        values += "[Nov4_], ";	}
			if (columnSet.Contains("Dec4_")) { results += "[Dec4_], ";        values += "[Dec4_], ";	}
			if (columnSet.Contains("Oct4_")) { results += "[Oct4_], ";        values += "[Oct4_], ";	}
			if (columnSet.Contains("Sep4_")) { results += "[Sep4_], ";        values += "[Sep4_], ";	}
			if (columnSet.Contains("Aug4_")) { results += "[Aug4_], ";        values += "[Aug4_], ";	}
			if (columnSet.Contains("Jul4_")) { results += "[Jul4_], ";        values += "[Jul4_], ";	}
			if (columnSet.Contains("Jun4_")) { results += "[Jun4_], ";        values += "[Jun4_], ";	}
			if (columnSet.Contains("May4_")) { results += "[May4_], ";        values += "[May4_], ";	}
			if (columnSet.Contains("Jan4_")) { results += "[Jan4_], ";        values += "[Jan4_], ";	}
			if (columnSet.Contains("Feb4_")) { results += "[Feb4_], ";        values += "[Feb4_], ";	}
			if (columnSet.Contains("Apr4_")) { results += "[Apr4_], ";        values += "[Apr4_], ";	}
			if (columnSet.Contains("Mar4_")) { results += "[Mar4_], ";        values += "[Mar4_], ";	}
			if (columnSet.Contains("Dec3_")) { results += "[Dec3_], ";        values += "[Dec3_], ";	}
			if (columnSet.Contains("Oct3_")) { results += "[Oct3_], ";        values += "[Oct3_], ";	}
			if (columnSet.Contains("Sep3_")) { results += "[Sep3_], ";        values += "[Sep3_], ";	}
			if (columnSet.Contains("Aug3_")) { results += "[Aug3_], ";        values += "[Aug3_], ";	}
			if (columnSet.Contains("Jul3_")) { results += "[Jul3_], ";        values += "[Jul3_], ";	}
			if (columnSet.Contains("Jun3_")) { results += "[Jun3_], ";        values += "[Jun3_], ";	}
			if (columnSet.Contains("May3_")) { results += "[May3_], ";        values += "[May3_], ";	}
			if (columnSet.Contains("Jan3_")) { results += "[Jan3_], ";        values += "[Jan3_], ";	}
			if (columnSet.Contains("Nov3_")) { results += "[Nov3_], ";        values += "[Nov3_], ";	}
			if (columnSet.Contains("Feb3_")) { results += "[Feb3_], ";        values += "[Feb3_], ";	}
			if (columnSet.Contains("Apr3_")) { results += "[Apr3_], ";        values += "[Apr3_], ";	}
			if (columnSet.Contains("Mar3_")) { results += "[Mar3_], ";        values += "[Mar3_], ";	}
			// The all-months flags for groups 4 and 3 follow both groups' months, as for groups 6
			// and 5.
			if (columnSet.Contains("Covered_all_12_months4_")) { results += "[Covered_all_12_months4_], ";        values += "[Covered_all_12_months4_], ";	}
			if (columnSet.Contains("Covered_all_12_months3_")) { results += "[Covered_all_12_months3_], ";        values += "[Covered_all_12_months3_], ";	}
			// Groups 2 and 1 are interleaved. "Apr2_", "Nov1_", "Feb1_" and "Feb2_" appear only
			// after the group 1 run, yet each name is still tested exactly once.
			if (columnSet.Contains("Dec2_")) { results += "[Dec2_], ";        values += "[Dec2_], ";	}
			if (columnSet.Contains("Oct2_")) { results += "[Oct2_], ";        values += "[Oct2_], ";	}
			if (columnSet.Contains("Sep2_")) { results += "[Sep2_], ";        values += "[Sep2_], ";	}
			if (columnSet.Contains("Aug2_")) { results += "[Aug2_], ";        values += "[Aug2_], ";	}
			if (columnSet.Contains("Jul2_")) { results += "[Jul2_], ";        values += "[Jul2_], ";	}
			if (columnSet.Contains("Jun2_")) { results += "[Jun2_], ";        values += "[Jun2_], ";	}
			if (columnSet.Contains("May2_")) { results += "[May2_], ";        values += "[May2_], ";	}
			if (columnSet.Contains("Mar2_")) { results += "[Mar2_], ";        values += "[Mar2_], ";	}
			if (columnSet.Contains("Jan2_")) { results += "[Jan2_], ";        values += "[Jan2_], ";	}
			if (columnSet.Contains("Nov2_")) { results += "[Nov2_], ";        values += "[Nov2_], ";	}
			if (columnSet.Contains("Dec1_")) { results += "[Dec1_], ";        values += "[Dec1_], ";	}
			if (columnSet.Contains("Oct1_")) { results += "[Oct1_], ";        values += "[Oct1_], ";	}
			if (columnSet.Contains("Sep1_")) { results += "[Sep1_], ";        values += "[Sep1_], ";	}
			if (columnSet.Contains("Aug1_")) { results += "[Aug1_], ";        values += "[Aug1_], ";	}
			if (columnSet.Contains("Jul1_")) { results += "[Jul1_], ";        values += "[Jul1_], ";	}
			if (columnSet.Contains("Jun1_")) { results += "[Jun1_], ";        values += "[Jun1_], ";	}
			if (columnSet.Contains("May1_")) { results += "[May1_], ";        values += "[May1_], ";	}
			if (columnSet.Contains("Apr1_")) { results += "[Apr1_], ";        values += "[Apr1_], ";	}
			if (columnSet.Contains("Mar1_")) { results += "[Mar1_], ";        values += "[Mar1_], ";	}
			if (columnSet.Contains("Jan1_")) { results += "[Jan1_], ";        values += "[Jan1_], ";	}
			if (columnSet.Contains("Covered_all_12_months2_")) { results += "[Covered_all_12_months2_], ";        values += "[Covered_all_12_months2_], ";	}
			if (columnSet.Contains("Apr2_")) { results += "[Apr2_], ";        values += "[Apr2_], ";	}
			if (columnSet.Contains("Nov1_")) { results += "[Nov1_], ";        values += "[Nov1_], ";	}
			if (columnSet.Contains("Feb1_")) { results += "[Feb1_], ";        values += "[Feb1_], ";	}
			if (columnSet.Contains("Covered_all_12_months1_")) { results += "[Covered_all_12_months1_], ";        values += "[Covered_all_12_months1_], ";	}
			if (columnSet.Contains("Feb2_")) { results += "[Feb2_], ";        values += "[Feb2_], ";	}
			// DOB pairs for groups 6, 4, 3, 2, 5 and 1 follow. Together with the earlier pairs,
			// groups 1 to 13 each have one DOB branch.
			if (columnSet.Contains("Covered_DOB6_"))
			{
				results += "[Covered_DOB6_], ";
				values += "[Covered_DOB6_], ";
				results += "[Covered_DOB6__enc], ";
				values += "[Covered_DOB6__enc], ";
			}
			if (columnSet.Contains("Covered_DOB4_"))
			{
				results += "[Covered_DOB4_], ";
				values += "[Covered_DOB4_], ";
				results += "[Covered_DOB4__enc], ";
				values += "[Covered_DOB4__enc], ";
			}
			if (columnSet.Contains("Covered_DOB3_"))
			{
				results += "[Covered_DOB3_], ";
				values += "[Covered_DOB3_], ";
				results += "[Covered_DOB3__enc], ";
				values += "[Covered_DOB3__enc], ";
			}
			if (columnSet.Contains("Covered_DOB2_"))
			{
				results += "[Covered_DOB2_], ";
				values += "[Covered_DOB2_], ";
				results += "[Covered_DOB2__enc], ";
				values += "[Covered_DOB2__enc], ";
			}
			if (columnSet.Contains("Covered_DOB5_"))
			{
				results += "[Covered_DOB5_], ";
				values += "[Covered_DOB5_], ";
				results += "[Covered_DOB5__enc], ";
				values += "[Covered_DOB5__enc], ";
			}
			if (columnSet.Contains("Covered_DOB1_"))
			{
				results += "[Covered_DOB1_], ";
				values += "[Covered_DOB1_], ";
				results += "[Covered_DOB1__enc], ";
				values += "[Covered_DOB1__enc], ";
			}
			// SSN_TIN pairs for groups 6, 4, 2, 5, 3 and 1 follow, each adding its "__enc"
			// companion unchecked.
			if (columnSet.Contains("Covered_SSN_TIN6_"))
			{
				results += "[Covered_SSN_TIN6_], ";
				values += "[Covered_SSN_TIN6_], ";
				results += "[Covered_SSN_TIN6__enc], ";
				values += "[Covered_SSN_TIN6__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN4_"))
			{
				results += "[Covered_SSN_TIN4_], ";
				values += "[Covered_SSN_TIN4_], ";
				results += "[Covered_SSN_TIN4__enc], ";
				values += "[Covered_SSN_TIN4__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN2_"))
			{
				results += "[Covered_SSN_TIN2_], ";
				values += "[Covered_SSN_TIN2_], ";
				results += "[Covered_SSN_TIN2__enc], ";
				values += "[Covered_SSN_TIN2__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN5_"))
			{
				results += "[Covered_SSN_TIN5_], ";
				values += "[Covered_SSN_TIN5_], ";
				results += "[Covered_SSN_TIN5__enc], ";
				values += "[Covered_SSN_TIN5__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN3_"))
			{
				results += "[Covered_SSN_TIN3_], ";
				values += "[Covered_SSN_TIN3_], ";
				results += "[Covered_SSN_TIN3__enc], ";
				values += "[Covered_SSN_TIN3__enc], ";
			}
			if (columnSet.Contains("Covered_SSN_TIN1_"))
			{
				results += "[Covered_SSN_TIN1_], ";
				values += "[Covered_SSN_TIN1_], ";
				results += "[Covered_SSN_TIN1__enc], ";
				values += "[Covered_SSN_TIN1__enc], ";
			}
			// Name parts for groups 1 to 6 are checked in mixed order, starting with group 1's
			// middle initial. Only set membership decides whether each part is written.
			if (columnSet.Contains("Covered_MiddleInitial1_")) { results += "[Covered_MiddleInitial1_], ";        values += "[Covered_MiddleInitial1_], ";	}
			if (columnSet.Contains("Covered_LastName3_")) { results += "[Covered_LastName3_], ";        values += "[Covered_LastName3_], ";	}
			if (columnSet.Contains("Covered_LastName2_")) { results += "[Covered_LastName2_], ";        values += "[Covered_LastName2_], ";	}
			if (columnSet.Contains("Covered_LastName6_")) { results += "[Covered_LastName6_], ";        values += "[Covered_LastName6_], ";	}
			if (columnSet.Contains("Covered_MiddleInitial6_")) { results += "[Covered_MiddleInitial6_], ";        values += "[Covered_MiddleInitial6_], ";	}
			if (columnSet.Contains("Covered_FirstName6_")) { results += "[Covered_FirstName6_], ";        values += "[Covered_FirstName6_], ";	}
			if (columnSet.Contains("Covered_FirstName5_")) { results += "[Covered_FirstName5_], ";        values += "[Covered_FirstName5_], ";	}
			if (columnSet.Contains("Covered_MiddleInitial5_")) { results += "[Covered_MiddleInitial5_], ";        values += "[Covered_MiddleInitial5_], ";	}
			if (columnSet.Contains("Covered_LastName5_")) { results += "[Covered_LastName5_], ";        values += "[Covered_LastName5_], ";	}
			if (columnSet.Contains("Covered_FirstName4_")) { results += "[Covered_FirstName4_], ";        values += "[Covered_FirstName4_], ";	}
			if (columnSet.Contains("Covered_MiddleInitial4_")) { results += "[Covered_MiddleInitial4_], ";        values += "[Covered_MiddleInitial4_], ";	}
			if (columnSet.Contains("Covered_LastName4_")) { results += "[Covered_LastName4_], ";        values += "[Covered_LastName4_], ";	}
			if (columnSet.Contains("Covered_FirstName3_")) { results += "[Covered_FirstName3_], ";        values += "[Covered_FirstName3_], ";	}
			if (columnSet.Contains("Covered_MiddleInitial3_")) { results += "[Covered_MiddleInitial3_], ";        values += "[Covered_MiddleInitial3_], ";	}
			if (columnSet.Contains("Covered_FirstName2_")) { results += "[Covered_FirstName2_], ";        values += "[Covered_FirstName2_], ";	}
			if (columnSet.Contains("Covered_MiddleInitial2_")) { results += "[Covered_MiddleInitial2_], ";        values += "[Covered_MiddleInitial2_], ";	}
			if (columnSet.Contains("Covered_LastName1_")) { results += "[Covered_LastName1_], ";        values += "[Covered_LastName1_], ";	}
			if (columnSet.Contains("Covered_FirstName1_")) { results += "[Covered_FirstName1_], ";        values += "[Covered_FirstName1_], ";	}
			// This is the last optional column. A new branch belongs above the trim below and must
			// append the same literal to both strings.
			if (columnSet.Contains("Covered_individuals_")) { results += "[Covered_individuals_], ";        values += "[Covered_individuals_], ";	}

			// Drops the final ", ". With set {"Void_"}, "INSERT INTO [Forms2020].[1095-C] ([Id],
			// [Void_], " becomes "INSERT INTO [Forms2020].[1095-C] ([Id], [Void_]".
			results = results.Substring(0, results.Length - 2);
			// Same trim on the SELECT side: ") SELECT [Id], [Void_], " becomes ") SELECT [Id],
			// [Void_]".
			values = values.Substring(0, values.Length - 2);
			// Joining gives "INSERT INTO [Forms2020].[1095-C] ([Id], [Void_]) SELECT [Id], [Void_]
			// FROM @rows". The SELECT reads each column by the same name from @rows. So @rows must
			// be defined when the text runs, either bound as a parameter or declared in the same
			// batch, and it must expose every listed column, including [Id] and any "__enc"
			// companions.
			return results + values + " FROM @rows";

		}

	}
}
