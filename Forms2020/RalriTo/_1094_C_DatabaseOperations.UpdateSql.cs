/*
 * Builds the text of one set-based SQL Server UPDATE for the [Forms2020].[1094-C] table.
 * GetUpdateSql asks GetTableParameterColumnNames for the column names of "1094-C_tbl" in the
 * Forms2020 schema and puts them in a set. It then walks a fixed list of known column names and
 * appends an assignment "a.[col] = b.[col]" for each one found. The finished statement copies
 * values from the rows of @rows into the target rows with the same Id. The caller must therefore
 * run it with @rows supplied and holding every column the SET list names. Nothing is executed
 * here; the method only returns the string.
 */
using System;
using System.Data.SqlClient;
using System.Linq;
using DorbeVo;
using System.Collections.Generic;

namespace RalriTo.Forms2020
{
    public partial class _1094_C_DatabaseOperations : IDatabaseOperations
    {

		/// <summary>
		/// Returns an UPDATE whose SET list holds only columns that appear in the fixed list below
		/// and are also reported for the table parameter, so no assignment names a column the
		/// lookup did not return. The string is rebuilt on every call, so a change in the reported
		/// columns shows up in the next statement returned.
		/// </summary>
		private string GetUpdateSql()
		{
			// The lookup uses the schema "Forms2020" and the name "1094-C_tbl", which differs from
			// the target table [1094-C] named in fromSql. The returned names decide which
			// assignments are emitted, so both @rows and the target table must have every column
			// that passes the checks below.
			List<string> columns = GetTableParameterColumnNames("Forms2020", "1094-C_tbl");
			// A HashSet gives fast Contains for the long run of checks that follows and keeps one
			// entry per name. The default string comparer is ordinal and case-sensitive, so a
			// column reported as "zip_code_" would not match the check for "ZIP_code_" and would
			// be left out of the SET list.
			HashSet<string> columnHash = new HashSet<string>();
			foreach (string str in columns)
			{
				// Add returns false for a name already in the set instead of throwing, so a name
				// repeated in the list still yields a single assignment.
				columnHash.Add(str);
			}
			// In SQL Server's UPDATE ... FROM form, the alias after UPDATE refers to the table
			// bound to it in the FROM clause, here [Forms2020].[1094-C]. Every assignment appended
			// below ends with ", ", and the trailing pair is cut off at the end.
			string updateSql = "UPDATE a SET ";
			// In a FROM clause, @rows is a table variable or table-valued parameter that the
			// executing command must provide. The leading and trailing spaces keep this text apart
			// from the SET list before it and the ON clause after it when the three strings are
			// joined.
			string fromSql = " FROM [Forms2020].[1094-C] a INNER JOIN @rows b ";
			// Because of the INNER JOIN on Id, only target rows whose Id appears in @rows are
			// changed, and target rows with no match keep their values. Rows of @rows with no
			// matching target Id are skipped without error. Id itself is never assigned because it
			// is the join key. Each Id should occur at most once in @rows, since with several
			// matches SQL Server applies the values of only one of them and does not define which.
			string joinSql = "ON a.[Id] = b.Id";
			// Each check tests the exact column name. The order of the checks only sets the order
			// of the SET assignments, which does not change the result because every right-hand
			// side reads from b, not from values already assigned in a.
			if (columnHash.Contains("Other_EIN_64_"))
            {
				// An EIN column brings its "_enc" companion with it. Only the plain name is
				// tested, and both assignments are added together. So whenever Other_EIN_64_ is
				// reported, @rows and the target table must also have Other_EIN_64__enc, or the
				// statement fails when run.
				updateSql += "a.[Other_EIN_64_] = b.[Other_EIN_64_], ";
				updateSql += "a.[Other_EIN_64__enc] = b.[Other_EIN_64__enc], ";
			}
			if (columnHash.Contains("Other_EIN_63_"))
            {
				updateSql += "a.[Other_EIN_63_] = b.[Other_EIN_63_], ";
				updateSql += "a.[Other_EIN_63__enc] = b.[Other_EIN_63__enc], ";
			}
			if (columnHash.Contains("Other_EIN_62_"))
            {
				updateSql += "a.[Other_EIN_62_] = b.[Other_EIN_62_], ";
				updateSql += "a.[Other_EIN_62__enc] = b.[Other_EIN_62__enc], ";
			}
			if (columnHash.Contains("Other_EIN_47_"))
            {
				updateSql += "a.[Other_EIN_47_] = b.[Other_EIN_47_], ";
				updateSql += "a.[Other_EIN_47__enc] = b.[Other_EIN_47__enc], ";
			}
			if (columnHash.Contains("Other_EIN_61_"))
            {
				updateSql += "a.[Other_EIN_61_] = b.[Other_EIN_61_], ";
				updateSql += "a.[Other_EIN_61__enc] = b.[Other_EIN_61__enc], ";
			}
			// Name columns have no "_enc" companion and add a single assignment when reported.
			if (columnHash.Contains("Other_Name61_1_"))
            {
				updateSql += "a.[Other_Name61_1_] = b.[Other_Name61_1_], ";
			}
			if (columnHash.Contains("Other_Name46_1_"))
            {
				updateSql += "a.[Other_Name46_1_] = b.[Other_Name46_1_], ";
			}
			if (columnHash.Contains("Other_EIN_60_"))
            {
				updateSql += "a.[Other_EIN_60_] = b.[Other_EIN_60_], ";
				updateSql += "a.[Other_EIN_60__enc] = b.[Other_EIN_60__enc], ";
			}
			if (columnHash.Contains("Other_EIN_59_"))
            {
				updateSql += "a.[Other_EIN_59_] = b.[Other_EIN_59_], ";
				updateSql += "a.[Other_EIN_59__enc] = b.[Other_EIN_59__enc], ";
			}
			if (columnHash.Contains("Other_EIN_58_"))
            {
				updateSql += "a.[Other_EIN_58_] = b.[Other_EIN_58_], ";
				updateSql += "a.[Other_EIN_58__enc] = b.[Other_EIN_58__enc], ";
			}
			if (columnHash.Contains("Other_EIN_57_"))
            {
				updateSql += "a.[Other_EIN_57_] = b.[Other_EIN_57_], ";
				updateSql += "a.[Other_EIN_57__enc] = b.[Other_EIN_57__enc], ";
			}
			if (columnHash.Contains("Other_EIN_56_"))
            {
				updateSql += "a.[Other_EIN_56_] = b.[Other_EIN_56_], ";
				updateSql += "a.[Other_EIN_56__enc] = b.[Other_EIN_56__enc], ";
			}
			if (columnHash.Contains("Other_EIN_55_"))
            {
				updateSql += "a.[Other_EIN_55_] = b.[Other_EIN_55_], ";
				updateSql += "a.[Other_EIN_55__enc] = b.[Other_EIN_55__enc], ";
			}
			if (columnHash.Contains("Other_EIN_54_"))
            {
				updateSql += "a.[Other_EIN_54_] = b.[Other_EIN_54_], ";
				updateSql += "a.[Other_EIN_54__enc] = b.[Other_EIN_54__enc], ";
			}
			if (columnHash.Contains("Other_EIN_53_"))
            {
				updateSql += "a.[Other_EIN_53_] = b.[Other_EIN_53_], ";
				updateSql += "a.[Other_EIN_53__enc] = b.[Other_EIN_53__enc], ";
			}
			if (columnHash.Contains("Other_EIN_51_"))
            {
				updateSql += "a.[Other_EIN_51_] = b.[Other_EIN_51_], ";
				updateSql += "a.[Other_EIN_51__enc] = b.[Other_EIN_51__enc], ";
			}
			if (columnHash.Contains("Other_EIN_50_"))
            {
				updateSql += "a.[Other_EIN_50_] = b.[Other_EIN_50_], ";
				updateSql += "a.[Other_EIN_50__enc] = b.[Other_EIN_50__enc], ";
			}
			if (columnHash.Contains("Other_EIN_49_"))
            {
				updateSql += "a.[Other_EIN_49_] = b.[Other_EIN_49_], ";
				updateSql += "a.[Other_EIN_49__enc] = b.[Other_EIN_49__enc], ";
			}
			if (columnHash.Contains("Other_EIN_48_"))
            {
				updateSql += "a.[Other_EIN_48_] = b.[Other_EIN_48_], ";
				updateSql += "a.[Other_EIN_48__enc] = b.[Other_EIN_48__enc], ";
			}
			if (columnHash.Contains("Other_EIN_46_"))
            {
				updateSql += "a.[Other_EIN_46_] = b.[Other_EIN_46_], ";
				updateSql += "a.[Other_EIN_46__enc] = b.[Other_EIN_46__enc], ";
			}
			if (columnHash.Contains("Other_EIN_45_"))
            {
				updateSql += "a.[Other_EIN_45_] = b.[Other_EIN_45_], ";
				updateSql += "a.[Other_EIN_45__enc] = b.[Other_EIN_45__enc], ";
			}
			if (columnHash.Contains("Other_EIN_44_"))
            {
				updateSql += "a.[Other_EIN_44_] = b.[Other_EIN_44_], ";
				updateSql += "a.[Other_EIN_44__enc] = b.[Other_EIN_44__enc], ";
			}
			if (columnHash.Contains("Other_EIN_43_"))
            {
				updateSql += "a.[Other_EIN_43_] = b.[Other_EIN_43_], ";
				updateSql += "a.[Other_EIN_43__enc] = b.[Other_EIN_43__enc], ";
			}
			if (columnHash.Contains("Other_EIN_41_"))
            {
				updateSql += "a.[Other_EIN_41_] = b.[Other_EIN_41_], ";
				updateSql += "a.[Other_EIN_41__enc] = b.[Other_EIN_41__enc], ";
			}
			if (columnHash.Contains("Other_EIN_40_"))
            {
				updateSql += "a.[Other_EIN_40_] = b.[Other_EIN_40_], ";
				updateSql += "a.[Other_EIN_40__enc] = b.[Other_EIN_40__enc], ";
			}
			if (columnHash.Contains("Other_EIN_39_"))
            {
				updateSql += "a.[Other_EIN_39_] = b.[Other_EIN_39_], ";
				updateSql += "a.[Other_EIN_39__enc] = b.[Other_EIN_39__enc], ";
			}
			if (columnHash.Contains("Other_EIN_38_"))
            {
				updateSql += "a.[Other_EIN_38_] = b.[Other_EIN_38_], ";
				updateSql += "a.[Other_EIN_38__enc] = b.[Other_EIN_38__enc], ";
			}
			if (columnHash.Contains("Other_EIN_37_"))
            {
				updateSql += "a.[Other_EIN_37_] = b.[Other_EIN_37_], ";
				updateSql += "a.[Other_EIN_37__enc] = b.[Other_EIN_37__enc], ";
			}
			if (columnHash.Contains("Other_Name65_1_"))
            {
				updateSql += "a.[Other_Name65_1_] = b.[Other_Name65_1_], ";
			}
			if (columnHash.Contains("Other_Name64_1_"))
            {
				updateSql += "a.[Other_Name64_1_] = b.[Other_Name64_1_], ";
			}
			if (columnHash.Contains("Other_Name63_1_"))
            {
				updateSql += "a.[Other_Name63_1_] = b.[Other_Name63_1_], ";
			}
			if (columnHash.Contains("Other_Name62_1_"))
            {
				updateSql += "a.[Other_Name62_1_] = b.[Other_Name62_1_], ";
			}
			if (columnHash.Contains("Other_Name60_1_"))
            {
				updateSql += "a.[Other_Name60_1_] = b.[Other_Name60_1_], ";
			}
			if (columnHash.Contains("Other_Name59_1_"))
            {
				updateSql += "a.[Other_Name59_1_] = b.[Other_Name59_1_], ";
			}
			if (columnHash.Contains("Other_Name44_1_"))
            {
				updateSql += "a.[Other_Name44_1_] = b.[Other_Name44_1_], ";
			}
			if (columnHash.Contains("Other_Name58_1_"))
            {
				updateSql += "a.[Other_Name58_1_] = b.[Other_Name58_1_], ";
			}
			if (columnHash.Contains("Other_Name57_1_"))
            {
				updateSql += "a.[Other_Name57_1_] = b.[Other_Name57_1_], ";
			}
			if (columnHash.Contains("Other_Name56_1_"))
            {
				updateSql += "a.[Other_Name56_1_] = b.[Other_Name56_1_], ";
			}
			if (columnHash.Contains("Other_Name54_1_"))
            {
				updateSql += "a.[Other_Name54_1_] = b.[Other_Name54_1_], ";
			}
			if (columnHash.Contains("Other_Name53_1_"))
            {
				updateSql += "a.[Other_Name53_1_] = b.[Other_Name53_1_], ";
			}
			if (columnHash.Contains("Other_Name51_1_"))
            {
				updateSql += "a.[Other_Name51_1_] = b.[Other_Name51_1_], ";
			}
			if (columnHash.Contains("Other_Name50_1_"))
            {
				updateSql += "a.[Other_Name50_1_] = b.[Other_Name50_1_], ";
			}
			if (columnHash.Contains("Other_Name49_1_"))
            {
				updateSql += "a.[Other_Name49_1_] = b.[Other_Name49_1_], ";
			}
			if (columnHash.Contains("Other_Name48_1_"))
            {
				updateSql += "a.[Other_Name48_1_] = b.[Other_Name48_1_], ";
			}
			if (columnHash.Contains("Other_Name47_1_"))
            {
				updateSql += "a.[Other_Name47_1_] = b.[Other_Name47_1_], ";
			}
			if (columnHash.Contains("Other_Name45_1_"))
            {
				updateSql += "a.[Other_Name45_1_] = b.[Other_Name45_1_], ";
			}
			if (columnHash.Contains("Other_Name43_1_"))
            {
				updateSql += "a.[Other_Name43_1_] = b.[Other_Name43_1_], ";
			}
			// Other_EIN_42_ sits among the name checks rather than with the other EIN blocks. Its
			// position only affects the order of assignments, and it follows the same paired
			// plain-and-"_enc" rule.
			if (columnHash.Contains("Other_EIN_42_"))
            {
				updateSql += "a.[Other_EIN_42_] = b.[Other_EIN_42_], ";
				updateSql += "a.[Other_EIN_42__enc] = b.[Other_EIN_42__enc], ";
			}
			if (columnHash.Contains("Other_Name42_1_"))
            {
				updateSql += "a.[Other_Name42_1_] = b.[Other_Name42_1_], ";
			}
			if (columnHash.Contains("Other_Name41_1_"))
            {
				updateSql += "a.[Other_Name41_1_] = b.[Other_Name41_1_], ";
			}
			if (columnHash.Contains("Other_Name55_1_"))
            {
				updateSql += "a.[Other_Name55_1_] = b.[Other_Name55_1_], ";
			}
			if (columnHash.Contains("Other_Name40_1_"))
            {
				updateSql += "a.[Other_Name40_1_] = b.[Other_Name40_1_], ";
			}
			if (columnHash.Contains("Other_Name39_1_"))
            {
				updateSql += "a.[Other_Name39_1_] = b.[Other_Name39_1_], ";
			}
			if (columnHash.Contains("Other_Name38_1_"))
            {
				updateSql += "a.[Other_Name38_1_] = b.[Other_Name38_1_], ";
			}
			if (columnHash.Contains("Other_EIN_52_"))
            {
				updateSql += "a.[Other_EIN_52_] = b.[Other_EIN_52_], ";
				updateSql += "a.[Other_EIN_52__enc] = b.[Other_EIN_52__enc], ";
			}
			if (columnHash.Contains("Other_Name52_1_"))
            {
				updateSql += "a.[Other_Name52_1_] = b.[Other_Name52_1_], ";
			}
			if (columnHash.Contains("Other_Name37_1_"))
            {
				updateSql += "a.[Other_Name37_1_] = b.[Other_Name37_1_], ";
			}
			if (columnHash.Contains("Other_EIN_36_"))
            {
				updateSql += "a.[Other_EIN_36_] = b.[Other_EIN_36_], ";
				updateSql += "a.[Other_EIN_36__enc] = b.[Other_EIN_36__enc], ";
			}
			if (columnHash.Contains("Other_Name36_1_"))
            {
				updateSql += "a.[Other_Name36_1_] = b.[Other_Name36_1_], ";
			}
			// Other_EIN_65_ is checked late in the list but is handled like the other EIN blocks,
			// adding both the plain and the "_enc" assignment.
			if (columnHash.Contains("Other_EIN_65_"))
            {
				updateSql += "a.[Other_EIN_65_] = b.[Other_EIN_65_], ";
				updateSql += "a.[Other_EIN_65__enc] = b.[Other_EIN_65__enc], ";
			}
			// The monthly count columns use month prefixes exactly as they stand, such as "Sept_"
			// and "Jun_". Each month is tested on its own, so a table that lacks some months still
			// gets assignments for the others.
			if (columnHash.Contains("Dec_Total_Employee_Cnt_"))
            {
				updateSql += "a.[Dec_Total_Employee_Cnt_] = b.[Dec_Total_Employee_Cnt_], ";
			}
			if (columnHash.Contains("Nov_Total_Employee_Cnt_"))
            {
				updateSql += "a.[Nov_Total_Employee_Cnt_] = b.[Nov_Total_Employee_Cnt_], ";
			}
			if (columnHash.Contains("Oct_Total_Employee_Cnt_"))
            {
				updateSql += "a.[Oct_Total_Employee_Cnt_] = b.[Oct_Total_Employee_Cnt_], ";
			}
			if (columnHash.Contains("Sept_Total_Employee_Cnt_"))
            {
				updateSql += "a.[Sept_Total_Employee_Cnt_] = b.[Sept_Total_Employee_Cnt_], ";
			}
			if (columnHash.Contains("Aug_Total_Employee_Cnt_"))
            {
				updateSql += "a.[Aug_Total_Employee_Cnt_] = b.[Aug_Total_Employee_Cnt_], ";
			}
			if (columnHash.Contains("Jul_Total_Employee_Cnt_"))
            {
				updateSql += "a.[Jul_Total_Employee_Cnt_] = b.[Jul_Total_Employee_Cnt_], ";
			}
			if (columnHash.Contains("Jun_Total_Employee_Cnt_"))
            {
				updateSql += "a.[Jun_Total_Employee_Cnt_] = b.[Jun_Total_Employee_Cnt_], ";
			}
			if (columnHash.Contains("May_Total_Employee_Cnt_"))
            {
				updateSql += "a.[May_Total_Employee_Cnt_] = b.[May_Total_Employee_Cnt_], ";
			}
			if (columnHash.Contains("Apr_Total_Employee_Cnt_"))
            {
				updateSql += "a.[Apr_Total_Employee_Cnt_] = b.[Apr_Total_Employee_Cnt_], ";
			}
			if (columnHash.Contains("Mar_Total_Employee_Cnt_"))
            {
				updateSql += "a.[Mar_Total_Employee_Cnt_] = b.[Mar_Total_Employee_Cnt_], ";
			}
			// Feb_Total_Employee_Cnt_ is not tested here but further down, after the
			// aggregated-group checks. The set check is the same wherever it appears.
			if (columnHash.Contains("Jan_Total_Employee_Cnt_"))
            {
				updateSql += "a.[Jan_Total_Employee_Cnt_] = b.[Jan_Total_Employee_Cnt_], ";
			}
			// The FTE count columns mirror the total-count group, with one gated assignment per
			// month prefix, here including Feb_ in its usual place.
			if (columnHash.Contains("Dec_ALE_Member_FTE_Cnt_"))
            {
				updateSql += "a.[Dec_ALE_Member_FTE_Cnt_] = b.[Dec_ALE_Member_FTE_Cnt_], ";
			}
			if (columnHash.Contains("Nov_ALE_Member_FTE_Cnt_"))
            {
				updateSql += "a.[Nov_ALE_Member_FTE_Cnt_] = b.[Nov_ALE_Member_FTE_Cnt_], ";
			}
			if (columnHash.Contains("Oct_ALE_Member_FTE_Cnt_"))
            {
				updateSql += "a.[Oct_ALE_Member_FTE_Cnt_] = b.[Oct_ALE_Member_FTE_Cnt_], ";
			}
			if (columnHash.Contains("Sept_ALE_Member_FTE_Cnt_"))
            {
				updateSql += "a.[Sept_ALE_Member_FTE_Cnt_] = b.[Sept_ALE_Member_FTE_Cnt_], ";
			}
			if (columnHash.Contains("Aug_ALE_Member_FTE_Cnt_"))
            {
				updateSql += "a.[Aug_ALE_Member_FTE_Cnt_] = b.[Aug_ALE_Member_FTE_Cnt_], ";
			}
			if (columnHash.Contains("Jul_ALE_Member_FTE_Cnt_"))
            {
				updateSql += "a.[Jul_ALE_Member_FTE_Cnt_] = b.[Jul_ALE_Member_FTE_Cnt_], ";
			}
			if (columnHash.Contains("Jun_ALE_Member_FTE_Cnt_"))
            {
				updateSql += "a.[Jun_ALE_Member_FTE_Cnt_] = b.[Jun_ALE_Member_FTE_Cnt_], ";
			}
			if (columnHash.Contains("May_ALE_Member_FTE_Cnt_"))
            {
				updateSql += "a.[May_ALE_Member_FTE_Cnt_] = b.[May_ALE_Member_FTE_Cnt_], ";
			}
			if (columnHash.Contains("Apr_ALE_Member_FTE_Cnt_"))
            {
				updateSql += "a.[Apr_ALE_Member_FTE_Cnt_] = b.[Apr_ALE_Member_FTE_Cnt_], ";
			}
			if (columnHash.Contains("Mar_ALE_Member_FTE_Cnt_"))
            {
				updateSql += "a.[Mar_ALE_Member_FTE_Cnt_] = b.[Mar_ALE_Member_FTE_Cnt_], ";
			}
			if (columnHash.Contains("Feb_ALE_Member_FTE_Cnt_"))
            {
				updateSql += "a.[Feb_ALE_Member_FTE_Cnt_] = b.[Feb_ALE_Member_FTE_Cnt_], ";
			}
			if (columnHash.Contains("Jan_ALE_Member_FTE_Cnt_"))
            {
				updateSql += "a.[Jan_ALE_Member_FTE_Cnt_] = b.[Jan_ALE_Member_FTE_Cnt_], ";
			}
			// The "_12Months_" column is a column of its own and is assigned only if it is
			// reported itself. It is not derived from the monthly values here.
			if (columnHash.Contains("_12Months_ALE_Member_FTE_Cnt_"))
            {
				updateSql += "a.[_12Months_ALE_Member_FTE_Cnt_] = b.[_12Months_ALE_Member_FTE_Cnt_], ";
			}
			if (columnHash.Contains("Dec_Aggregated_Group_Ind_"))
            {
				updateSql += "a.[Dec_Aggregated_Group_Ind_] = b.[Dec_Aggregated_Group_Ind_], ";
			}
			if (columnHash.Contains("Nov_Aggregated_Group_Ind_"))
            {
				updateSql += "a.[Nov_Aggregated_Group_Ind_] = b.[Nov_Aggregated_Group_Ind_], ";
			}
			if (columnHash.Contains("Oct_Aggregated_Group_Ind_"))
            {
				updateSql += "a.[Oct_Aggregated_Group_Ind_] = b.[Oct_Aggregated_Group_Ind_], ";
			}
			if (columnHash.Contains("Sept_Aggregated_Group_Ind_"))
            {
				updateSql += "a.[Sept_Aggregated_Group_Ind_] = b.[Sept_Aggregated_Group_Ind_], ";
			}
			// The check must match the column name exactly, including the trailing "1" in
			// Aug_Aggregated_Group_Ind_1 and Apr_Aggregated_Group_Ind_1, where the other months
			// end in "_". A column named Aug_Aggregated_Group_Ind_ would not be assigned.
			if (columnHash.Contains("Aug_Aggregated_Group_Ind_1"))
            {
				updateSql += "a.[Aug_Aggregated_Group_Ind_1] = b.[Aug_Aggregated_Group_Ind_1], ";
			}
			if (columnHash.Contains("May_Aggregated_Group_Ind_"))
            {
				updateSql += "a.[May_Aggregated_Group_Ind_] = b.[May_Aggregated_Group_Ind_], ";
			}
			if (columnHash.Contains("Apr_Aggregated_Group_Ind_1"))
            {
				updateSql += "a.[Apr_Aggregated_Group_Ind_1] = b.[Apr_Aggregated_Group_Ind_1], ";
			}
			if (columnHash.Contains("Mar_Aggregated_Group_Ind_"))
            {
				updateSql += "a.[Mar_Aggregated_Group_Ind_] = b.[Mar_Aggregated_Group_Ind_], ";
			}
			if (columnHash.Contains("Feb_Aggregated_Group_Ind_"))
            {
				updateSql += "a.[Feb_Aggregated_Group_Ind_] = b.[Feb_Aggregated_Group_Ind_], ";
			}
			if (columnHash.Contains("Jan_Aggregated_Group_Ind_"))
            {
				updateSql += "a.[Jan_Aggregated_Group_Ind_] = b.[Jan_Aggregated_Group_Ind_], ";
			}
			// Jul_ and Jun_ come after Jan_ in this group. As with every block, only presence in
			// the set matters, not position.
			if (columnHash.Contains("Jul_Aggregated_Group_Ind_"))
            {
				updateSql += "a.[Jul_Aggregated_Group_Ind_] = b.[Jul_Aggregated_Group_Ind_], ";
			}
			if (columnHash.Contains("Jun_Aggregated_Group_Ind_"))
            {
				updateSql += "a.[Jun_Aggregated_Group_Ind_] = b.[Jun_Aggregated_Group_Ind_], ";
			}
			if (columnHash.Contains("Feb_Total_Employee_Cnt_"))
            {
				updateSql += "a.[Feb_Total_Employee_Cnt_] = b.[Feb_Total_Employee_Cnt_], ";
			}
			if (columnHash.Contains("_12Months_Aggregated_Group_Ind_"))
            {
				updateSql += "a.[_12Months_Aggregated_Group_Ind_] = b.[_12Months_Aggregated_Group_Ind_], ";
			}
			if (columnHash.Contains("_12Months_Total_Employee_Cnt_"))
            {
				updateSql += "a.[_12Months_Total_Employee_Cnt_] = b.[_12Months_Total_Employee_Cnt_], ";
			}
			// The single-value columns from here on each add one assignment when reported, and
			// none is paired with another column except the employer EIN further down.
			if (columnHash.Contains("_98_Offer_Method_"))
            {
				updateSql += "a.[_98_Offer_Method_] = b.[_98_Offer_Method_], ";
			}
			if (columnHash.Contains("Qualifying_Offer_Method_"))
            {
				updateSql += "a.[Qualifying_Offer_Method_] = b.[Qualifying_Offer_Method_], ";
			}
			if (columnHash.Contains("Total_forms_on_behalf_"))
            {
				updateSql += "a.[Total_forms_on_behalf_] = b.[Total_forms_on_behalf_], ";
			}
			if (columnHash.Contains("Authoritative_"))
            {
				updateSql += "a.[Authoritative_] = b.[Authoritative_], ";
			}
			if (columnHash.Contains("Number_forms_transmittal_"))
            {
				updateSql += "a.[Number_forms_transmittal_] = b.[Number_forms_transmittal_], ";
			}
			if (columnHash.Contains("Designated_Contact_phone_"))
            {
				updateSql += "a.[Designated_Contact_phone_] = b.[Designated_Contact_phone_], ";
			}
			if (columnHash.Contains("Govt_Entity_Sufix_"))
            {
				updateSql += "a.[Govt_Entity_Sufix_] = b.[Govt_Entity_Sufix_], ";
			}
			if (columnHash.Contains("Govt_Entity_Last_name_"))
            {
				updateSql += "a.[Govt_Entity_Last_name_] = b.[Govt_Entity_Last_name_], ";
			}
			if (columnHash.Contains("Govt_Entity_Middle_name_"))
            {
				updateSql += "a.[Govt_Entity_Middle_name_] = b.[Govt_Entity_Middle_name_], ";
			}
			if (columnHash.Contains("Govt_Entity_First_name_"))
            {
				updateSql += "a.[Govt_Entity_First_name_] = b.[Govt_Entity_First_name_], ";
			}
			if (columnHash.Contains("Designated_Govt_Entity_Country_code_"))
            {
				updateSql += "a.[Designated_Govt_Entity_Country_code_] = b.[Designated_Govt_Entity_Country_code_], ";
			}
			if (columnHash.Contains("ZIP_code_"))
            {
				updateSql += "a.[ZIP_code_] = b.[ZIP_code_], ";
			}
			if (columnHash.Contains("Designated_Govt_Entity_State_Province_"))
            {
				updateSql += "a.[Designated_Govt_Entity_State_Province_] = b.[Designated_Govt_Entity_State_Province_], ";
			}
			if (columnHash.Contains("Designated_Govt_Entity_City_Town_"))
            {
				updateSql += "a.[Designated_Govt_Entity_City_Town_] = b.[Designated_Govt_Entity_City_Town_], ";
			}
			if (columnHash.Contains("Designated_Address_"))
            {
				updateSql += "a.[Designated_Address_] = b.[Designated_Address_], ";
			}
			// Unlike Employer_identification_number_ further down and the Other_EIN_ columns,
			// Designated_EIN_ has no "_enc" companion and adds only its own assignment.
			if (columnHash.Contains("Designated_EIN_"))
            {
				updateSql += "a.[Designated_EIN_] = b.[Designated_EIN_], ";
			}
			if (columnHash.Contains("Designated_Name_"))
            {
				updateSql += "a.[Designated_Name_] = b.[Designated_Name_], ";
			}
			if (columnHash.Contains("Contact_telephone_number_"))
            {
				updateSql += "a.[Contact_telephone_number_] = b.[Contact_telephone_number_], ";
			}
			if (columnHash.Contains("ALE_Country_"))
            {
				updateSql += "a.[ALE_Country_] = b.[ALE_Country_], ";
			}
			if (columnHash.Contains("ALE_zipcode_"))
            {
				updateSql += "a.[ALE_zipcode_] = b.[ALE_zipcode_], ";
			}
			if (columnHash.Contains("State_province_"))
            {
				updateSql += "a.[State_province_] = b.[State_province_], ";
			}
			if (columnHash.Contains("ALE_City_"))
            {
				updateSql += "a.[ALE_City_] = b.[ALE_City_], ";
			}
			if (columnHash.Contains("ALE_Address_"))
            {
				updateSql += "a.[ALE_Address_] = b.[ALE_Address_], ";
			}
			// This pair follows the same rule as the Other_EIN_ blocks. The plain name gates both
			// assignments, so Employer_identification_number__enc must exist in @rows and in the
			// target whenever the plain column is reported.
			if (columnHash.Contains("Employer_identification_number_"))
            {
				updateSql += "a.[Employer_identification_number_] = b.[Employer_identification_number_], ";
				updateSql += "a.[Employer_identification_number__enc] = b.[Employer_identification_number__enc], ";
			}
			if (columnHash.Contains("ALE_Name_"))
            {
				updateSql += "a.[ALE_Name_] = b.[ALE_Name_], ";
			}
			if (columnHash.Contains("ALE_Email_"))
            {
				updateSql += "a.[ALE_Email_] = b.[ALE_Email_], ";
			}
			if (columnHash.Contains("ALE_Phone_Number_"))
            {
				updateSql += "a.[ALE_Phone_Number_] = b.[ALE_Phone_Number_], ";
			}
			if (columnHash.Contains("Corrected_"))
            {
				updateSql += "a.[Corrected_] = b.[Corrected_], ";
			}
			// ALE_Address_2 is a separate name from ALE_Address_ and is tested on its own; the
			// earlier check for ALE_Address_ does not cover it.
			if (columnHash.Contains("ALE_Address_2"))
            {
				updateSql += "a.[ALE_Address_2] = b.[ALE_Address_2], ";
			}
			// MEC offer columns come in Yes_ and No_ pairs per month, but each half is tested and
			// assigned on its own, so a table with only one of the two still gets that one. The
			// June prefix here is "June_", not "Jun_" as in the count and group columns, and the
			// check uses it exactly.
			if (columnHash.Contains("June_MEC_Offer_Yes_"))
            {
				updateSql += "a.[June_MEC_Offer_Yes_] = b.[June_MEC_Offer_Yes_], ";
			}
			if (columnHash.Contains("June_MEC_Offer_No_"))
            {
				updateSql += "a.[June_MEC_Offer_No_] = b.[June_MEC_Offer_No_], ";
			}
			if (columnHash.Contains("May_MEC_Offer_No_"))
            {
				updateSql += "a.[May_MEC_Offer_No_] = b.[May_MEC_Offer_No_], ";
			}
			if (columnHash.Contains("May_MEC_Offer_Yes_"))
            {
				updateSql += "a.[May_MEC_Offer_Yes_] = b.[May_MEC_Offer_Yes_], ";
			}
			if (columnHash.Contains("Apr_MEC_Offer_No_"))
            {
				updateSql += "a.[Apr_MEC_Offer_No_] = b.[Apr_MEC_Offer_No_], ";
			}
			if (columnHash.Contains("Apr_MEC_Offer_Yes_"))
            {
				updateSql += "a.[Apr_MEC_Offer_Yes_] = b.[Apr_MEC_Offer_Yes_], ";
			}
			if (columnHash.Contains("Mar_MEC_Offer_No_"))
            {
				updateSql += "a.[Mar_MEC_Offer_No_] = b.[Mar_MEC_Offer_No_], ";
			}
			if (columnHash.Contains("Mar_MEC_Offer_Yes_"))
            {
				updateSql += "a.[Mar_MEC_Offer_Yes_] = b.[Mar_MEC_Offer_Yes_], ";
			}
			if (columnHash.Contains("Feb_MEC_Offer_No_"))
            {
				updateSql += "a.[Feb_MEC_Offer_No_] = b.[Feb_MEC_Offer_No_], ";
			}
			if (columnHash.Contains("Feb_MEC_Offer_Yes_"))
            {
				updateSql += "a.[Feb_MEC_Offer_Yes_] = b.[Feb_MEC_Offer_Yes_], ";
			}
			if (columnHash.Contains("Jan_MEC_Offer_No_"))
            {
				updateSql += "a.[Jan_MEC_Offer_No_] = b.[Jan_MEC_Offer_No_], ";
			}
			if (columnHash.Contains("Jan_MEC_Offer_Yes_"))
            {
				updateSql += "a.[Jan_MEC_Offer_Yes_] = b.[Jan_MEC_Offer_Yes_], ";
			}
			// "_12Month_" here has no "s", unlike the "_12Months_" count and group columns. Each
			// name is matched as written.
			if (columnHash.Contains("_12Month_MEC_Yes_"))
            {
				updateSql += "a.[_12Month_MEC_Yes_] = b.[_12Month_MEC_Yes_], ";
			}
			if (columnHash.Contains("_12Month_MEC_No_"))
            {
				updateSql += "a.[_12Month_MEC_No_] = b.[_12Month_MEC_No_], ";
			}
			// The No_ and Yes_ columns are both copied as they are in @rows; nothing here keeps
			// the two consistent with each other.
			if (columnHash.Contains("ALE_member_of_AggALE_Group_No_"))
            {
				updateSql += "a.[ALE_member_of_AggALE_Group_No_] = b.[ALE_member_of_AggALE_Group_No_], ";
			}
			if (columnHash.Contains("ALE_member_of_AggALE_Group_Yes_"))
            {
				updateSql += "a.[ALE_member_of_AggALE_Group_Yes_] = b.[ALE_member_of_AggALE_Group_Yes_], ";
			}
			if (columnHash.Contains("Jul_MEC_Offer_Yes_"))
            {
				updateSql += "a.[Jul_MEC_Offer_Yes_] = b.[Jul_MEC_Offer_Yes_], ";
			}
			if (columnHash.Contains("Jul_MEC_Offer_No_"))
            {
				updateSql += "a.[Jul_MEC_Offer_No_] = b.[Jul_MEC_Offer_No_], ";
			}
			if (columnHash.Contains("Aug_MEC_Offer_Yes_"))
            {
				updateSql += "a.[Aug_MEC_Offer_Yes_] = b.[Aug_MEC_Offer_Yes_], ";
			}
			if (columnHash.Contains("Aug_MEC_Offer_No_"))
            {
				updateSql += "a.[Aug_MEC_Offer_No_] = b.[Aug_MEC_Offer_No_], ";
			}
			if (columnHash.Contains("Sept_MEC_Offer_Yes_"))
            {
				updateSql += "a.[Sept_MEC_Offer_Yes_] = b.[Sept_MEC_Offer_Yes_], ";
			}
			if (columnHash.Contains("Sept_MEC_Offer_No_"))
            {
				updateSql += "a.[Sept_MEC_Offer_No_] = b.[Sept_MEC_Offer_No_], ";
			}
			if (columnHash.Contains("Oct_MEC_Offer_Yes_"))
            {
				updateSql += "a.[Oct_MEC_Offer_Yes_] = b.[Oct_MEC_Offer_Yes_], ";
			}
			if (columnHash.Contains("Oct_MEC_Offer_No_"))
            {
				updateSql += "a.[Oct_MEC_Offer_No_] = b.[Oct_MEC_Offer_No_], ";
			}
			if (columnHash.Contains("Nov_MEC_Offer_Yes_"))
            {
				updateSql += "a.[Nov_MEC_Offer_Yes_] = b.[Nov_MEC_Offer_Yes_], ";
			}
			if (columnHash.Contains("Nov_MEC_Offer_No_"))
            {
				updateSql += "a.[Nov_MEC_Offer_No_] = b.[Nov_MEC_Offer_No_], ";
			}
			if (columnHash.Contains("Dec_MEC_Offer_Yes_"))
            {
				updateSql += "a.[Dec_MEC_Offer_Yes_] = b.[Dec_MEC_Offer_Yes_], ";
			}
			if (columnHash.Contains("Dec_MEC_Offer_No_"))
            {
				updateSql += "a.[Dec_MEC_Offer_No_] = b.[Dec_MEC_Offer_No_], ";
			}
			// Each contact name part is gated separately, so a partial set of them still produces
			// assignments for those that are present.
			if (columnHash.Contains("Contact_Name_First_Name_"))
            {
				updateSql += "a.[Contact_Name_First_Name_] = b.[Contact_Name_First_Name_], ";
			}
			if (columnHash.Contains("Contact_Middle_Initial_"))
            {
				updateSql += "a.[Contact_Middle_Initial_] = b.[Contact_Middle_Initial_], ";
			}
			if (columnHash.Contains("Contact_Last_Name_"))
            {
				updateSql += "a.[Contact_Last_Name_] = b.[Contact_Last_Name_], ";
			}
			// This is the last block, and like every block its assignment ends with ", ". The trim
			// below relies on every appended assignment ending that way.
			if (columnHash.Contains("Contact_Suffix_"))
            {
				updateSql += "a.[Contact_Suffix_] = b.[Contact_Suffix_], ";
			}
			// Drops the final ", " left by the last assignment added. For example, if only
			// ZIP_code_ is reported, updateSql is "UPDATE a SET a.[ZIP_code_] = b.[ZIP_code_], "
			// and becomes "UPDATE a SET a.[ZIP_code_] = b.[ZIP_code_]". The cut is by length
			// alone, so any new block must keep the same two-character ending.
			updateSql = updateSql.Substring(0, updateSql.Length - 2);
			// Continuing the example, this gives "UPDATE a SET a.[ZIP_code_] = b.[ZIP_code_] FROM
			// [Forms2020].[1094-C] a INNER JOIN @rows b ON a.[Id] = b.Id".
			string sql = "" + updateSql + fromSql + joinSql;
			
			// Column names in the result come only from the fixed literals above, never from the
			// looked-up list itself. Values travel only through @rows, so the returned text holds
			// no data values.
			return (sql);
		}
	}
}
