/*
 * Builds the SQL text that reads or deletes rows of [Forms2020].[1094-C] by joining them on Id to
 * a table-valued parameter named @rows. The SELECT list is assembled from the column names of the
 * user-defined table type Forms2020.1094-C_tbl. GetTableParameterColumnNames reads those names
 * from the SQL Server catalog views and caches them in a static list shared by every instance. The
 * first call to GetSelectSql therefore needs a usable connection, and later calls reuse the cached
 * names. The DELETE text needs no column lookup, and both statements leave binding @rows to the
 * caller.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using DorbeVo;
using DorbeVo.Forms2020;

namespace RalriTo.Forms2020 {

	public partial class _1094_C_DatabaseOperations: IDatabaseOperations { 

		private string GetSelectSql() {
			// The schema and type names are fixed here, but once the cache holds names these
			// arguments have no effect, because the cached list is returned as is.
			List<string> tableParameterColumnNames = GetTableParameterColumnNames("Forms2020", "1094-C_tbl");
			// The HashSet makes each of the many membership tests below a constant-time lookup
			// instead of a list scan, and it collapses duplicate names. The default string
			// comparer is case-sensitive, so a type column spelled with different casing is not
			// selected.
			var columnNameHashSet = new HashSet<string>();
			foreach (string columnName in tableParameterColumnNames) {
				columnNameHashSet.Add(columnName);
			}
			// Id is always selected and always followed by ", ", so the trailing-separator trim at
			// the end always has two characters to remove, even when no other column matches.
			string sqlSelect = "SELECT a.[Id], ";
			// The leading space matters because this text is appended directly after the column
			// list once the last comma is trimmed. The caller must supply @rows as a table-valued
			// parameter that has an Id column.
			string sqlFromInner = " FROM [Forms2020].[1094-C] a INNER JOIN @rows b ";
			string sqlOn = "ON a.[Id] = b.Id";
			// Each EIN-style check adds the column and its _enc companion as a pair, but only the
			// base name is tested. The table must therefore have the companion column whenever the
			// type has the base name, or SQL Server rejects the statement with an invalid column
			// name.
			if (columnNameHashSet.Contains("Other_EIN_64_")) {
				sqlSelect += "a.[Other_EIN_64_], ";
				sqlSelect += "a.[Other_EIN_64__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_63_")) {
				sqlSelect += "a.[Other_EIN_63_], ";
				sqlSelect += "a.[Other_EIN_63__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_62_")) {
				sqlSelect += "a.[Other_EIN_62_], ";
				sqlSelect += "a.[Other_EIN_62__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_47_")) {
				sqlSelect += "a.[Other_EIN_47_], ";
				sqlSelect += "a.[Other_EIN_47__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_61_")) {
				sqlSelect += "a.[Other_EIN_61_], ";
				sqlSelect += "a.[Other_EIN_61__enc], ";
			}
			// Name columns are added on their own, with no _enc companion.
			if (columnNameHashSet.Contains("Other_Name61_1_")) {
				sqlSelect += "a.[Other_Name61_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name46_1_")) {
				sqlSelect += "a.[Other_Name46_1_], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_60_")) {
				sqlSelect += "a.[Other_EIN_60_], ";
				sqlSelect += "a.[Other_EIN_60__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_59_")) {
				sqlSelect += "a.[Other_EIN_59_], ";
				sqlSelect += "a.[Other_EIN_59__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_58_")) {
				sqlSelect += "a.[Other_EIN_58_], ";
				sqlSelect += "a.[Other_EIN_58__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_57_")) {
				sqlSelect += "a.[Other_EIN_57_], ";
				sqlSelect += "a.[Other_EIN_57__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_56_")) {
				sqlSelect += "a.[Other_EIN_56_], ";
				sqlSelect += "a.[Other_EIN_56__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_55_")) {
				sqlSelect += "a.[Other_EIN_55_], ";
				sqlSelect += "a.[Other_EIN_55__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_54_")) {
				sqlSelect += "a.[Other_EIN_54_], ";
				sqlSelect += "a.[Other_EIN_54__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_53_")) {
				sqlSelect += "a.[Other_EIN_53_], ";
				sqlSelect += "a.[Other_EIN_53__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_51_")) {
				sqlSelect += "a.[Other_EIN_51_], ";
				sqlSelect += "a.[Other_EIN_51__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_50_")) {
				sqlSelect += "a.[Other_EIN_50_], ";
				sqlSelect += "a.[Other_EIN_50__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_49_")) {
				sqlSelect += "a.[Other_EIN_49_], ";
				sqlSelect += "a.[Other_EIN_49__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_48_")) {
				sqlSelect += "a.[Other_EIN_48_], ";
				sqlSelect += "a.[Other_EIN_48__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_46_")) {
				sqlSelect += "a.[Other_EIN_46_], ";
				sqlSelect += "a.[Other_EIN_46__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_45_")) {
				sqlSelect += "a.[Other_EIN_45_], ";
				sqlSelect += "a.[Other_EIN_45__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_44_")) {
				sqlSelect += "a.[Other_EIN_44_], ";
				sqlSelect += "a.[Other_EIN_44__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_43_")) {
				sqlSelect += "a.[Other_EIN_43_], ";
				sqlSelect += "a.[Other_EIN_43__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_41_")) {
				sqlSelect += "a.[Other_EIN_41_], ";
				sqlSelect += "a.[Other_EIN_41__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_40_")) {
				sqlSelect += "a.[Other_EIN_40_], ";
				sqlSelect += "a.[Other_EIN_40__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_39_")) {
				sqlSelect += "a.[Other_EIN_39_], ";
				sqlSelect += "a.[Other_EIN_39__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_38_")) {
				sqlSelect += "a.[Other_EIN_38_], ";
				sqlSelect += "a.[Other_EIN_38__enc], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_37_")) {
				sqlSelect += "a.[Other_EIN_37_], ";
				sqlSelect += "a.[Other_EIN_37__enc], ";
			}
			if (columnNameHashSet.Contains("Other_Name65_1_")) {
				sqlSelect += "a.[Other_Name65_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name64_1_")) {
				sqlSelect += "a.[Other_Name64_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name63_1_")) {
				sqlSelect += "a.[Other_Name63_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name62_1_")) {
				sqlSelect += "a.[Other_Name62_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name60_1_")) {
				sqlSelect += "a.[Other_Name60_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name59_1_")) {
				sqlSelect += "a.[Other_Name59_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name44_1_")) {
				sqlSelect += "a.[Other_Name44_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name58_1_")) {
				sqlSelect += "a.[Other_Name58_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name57_1_")) {
				sqlSelect += "a.[Other_Name57_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name56_1_")) {
				sqlSelect += "a.[Other_Name56_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name54_1_")) {
				sqlSelect += "a.[Other_Name54_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name53_1_")) {
				sqlSelect += "a.[Other_Name53_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name51_1_")) {
				sqlSelect += "a.[Other_Name51_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name50_1_")) {
				sqlSelect += "a.[Other_Name50_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name49_1_")) {
				sqlSelect += "a.[Other_Name49_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name48_1_")) {
				sqlSelect += "a.[Other_Name48_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name47_1_")) {
				sqlSelect += "a.[Other_Name47_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name45_1_")) {
				sqlSelect += "a.[Other_Name45_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name43_1_")) {
				sqlSelect += "a.[Other_Name43_1_], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_42_")) {
				sqlSelect += "a.[Other_EIN_42_], ";
				sqlSelect += "a.[Other_EIN_42__enc], ";
			}
			if (columnNameHashSet.Contains("Other_Name42_1_")) {
				sqlSelect += "a.[Other_Name42_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name41_1_")) {
				sqlSelect += "a.[Other_Name41_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name55_1_")) {
				sqlSelect += "a.[Other_Name55_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name40_1_")) {
				sqlSelect += "a.[Other_Name40_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name39_1_")) {
				sqlSelect += "a.[Other_Name39_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name38_1_")) {
				sqlSelect += "a.[Other_Name38_1_], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_52_")) {
				sqlSelect += "a.[Other_EIN_52_], ";
				sqlSelect += "a.[Other_EIN_52__enc], ";
			}
			if (columnNameHashSet.Contains("Other_Name52_1_")) {
				sqlSelect += "a.[Other_Name52_1_], ";
			}
			if (columnNameHashSet.Contains("Other_Name37_1_")) {
				sqlSelect += "a.[Other_Name37_1_], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_36_")) {
				sqlSelect += "a.[Other_EIN_36_], ";
				sqlSelect += "a.[Other_EIN_36__enc], ";
			}
			if (columnNameHashSet.Contains("Other_Name36_1_")) {
				sqlSelect += "a.[Other_Name36_1_], ";
			}
			if (columnNameHashSet.Contains("Other_EIN_65_")) {
				sqlSelect += "a.[Other_EIN_65_], ";
				sqlSelect += "a.[Other_EIN_65__enc], ";
			}
			// Each monthly count column is tested separately, so any subset of months can appear
			// in the result.
			if (columnNameHashSet.Contains("Dec_Total_Employee_Cnt_")) {
				sqlSelect += "a.[Dec_Total_Employee_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Nov_Total_Employee_Cnt_")) {
				sqlSelect += "a.[Nov_Total_Employee_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Oct_Total_Employee_Cnt_")) {
				sqlSelect += "a.[Oct_Total_Employee_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Sept_Total_Employee_Cnt_")) {
				sqlSelect += "a.[Sept_Total_Employee_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Aug_Total_Employee_Cnt_")) {
				sqlSelect += "a.[Aug_Total_Employee_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Jul_Total_Employee_Cnt_")) {
				sqlSelect += "a.[Jul_Total_Employee_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Jun_Total_Employee_Cnt_")) {
				sqlSelect += "a.[Jun_Total_Employee_Cnt_], ";
			}
			if (columnNameHashSet.Contains("May_Total_Employee_Cnt_")) {
				sqlSelect += "a.[May_Total_Employee_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Apr_Total_Employee_Cnt_")) {
				sqlSelect += "a.[Apr_Total_Employee_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Mar_Total_Employee_Cnt_")) {
				sqlSelect += "a.[Mar_Total_Employee_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Jan_Total_Employee_Cnt_")) {
				sqlSelect += "a.[Jan_Total_Employee_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Dec_ALE_Member_FTE_Cnt_")) {
				sqlSelect += "a.[Dec_ALE_Member_FTE_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Nov_ALE_Member_FTE_Cnt_")) {
				sqlSelect += "a.[Nov_ALE_Member_FTE_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Oct_ALE_Member_FTE_Cnt_")) {
				sqlSelect += "a.[Oct_ALE_Member_FTE_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Sept_ALE_Member_FTE_Cnt_")) {
				sqlSelect += "a.[Sept_ALE_Member_FTE_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Aug_ALE_Member_FTE_Cnt_")) {
				sqlSelect += "a.[Aug_ALE_Member_FTE_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Jul_ALE_Member_FTE_Cnt_")) {
				sqlSelect += "a.[Jul_ALE_Member_FTE_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Jun_ALE_Member_FTE_Cnt_")) {
				sqlSelect += "a.[Jun_ALE_Member_FTE_Cnt_], ";
			}
			if (columnNameHashSet.Contains("May_ALE_Member_FTE_Cnt_")) {
				sqlSelect += "a.[May_ALE_Member_FTE_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Apr_ALE_Member_FTE_Cnt_")) {
				sqlSelect += "a.[Apr_ALE_Member_FTE_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Mar_ALE_Member_FTE_Cnt_")) {
				sqlSelect += "a.[Mar_ALE_Member_FTE_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Feb_ALE_Member_FTE_Cnt_")) {
				sqlSelect += "a.[Feb_ALE_Member_FTE_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Jan_ALE_Member_FTE_Cnt_")) {
				sqlSelect += "a.[Jan_ALE_Member_FTE_Cnt_], ";
			}
			if (columnNameHashSet.Contains("_12Months_ALE_Member_FTE_Cnt_")) {
				sqlSelect += "a.[_12Months_ALE_Member_FTE_Cnt_], ";
			}
			if (columnNameHashSet.Contains("Dec_Aggregated_Group_Ind_")) {
				sqlSelect += "a.[Dec_Aggregated_Group_Ind_], ";
			}
			if (columnNameHashSet.Contains("Nov_Aggregated_Group_Ind_")) {
				sqlSelect += "a.[Nov_Aggregated_Group_Ind_], ";
			}
			if (columnNameHashSet.Contains("Oct_Aggregated_Group_Ind_")) {
				sqlSelect += "a.[Oct_Aggregated_Group_Ind_], ";
			}
			if (columnNameHashSet.Contains("Sept_Aggregated_Group_Ind_")) {
				sqlSelect += "a.[Sept_Aggregated_Group_Ind_], ";
			}
			// This check and the Apr one below look for names ending in 1 rather than an
			// underscore, so a type column must carry exactly that spelling to be selected.
			if (columnNameHashSet.Contains("Aug_Aggregated_Group_Ind_1")) {
				sqlSelect += "a.[Aug_Aggregated_Group_Ind_1], ";
			}
			if (columnNameHashSet.Contains("May_Aggregated_Group_Ind_")) {
				sqlSelect += "a.[May_Aggregated_Group_Ind_], ";
			}
			if (columnNameHashSet.Contains("Apr_Aggregated_Group_Ind_1")) {
				sqlSelect += "a.[Apr_Aggregated_Group_Ind_1], ";
			}
			if (columnNameHashSet.Contains("Mar_Aggregated_Group_Ind_")) {
				sqlSelect += "a.[Mar_Aggregated_Group_Ind_], ";
			}
			if (columnNameHashSet.Contains("Feb_Aggregated_Group_Ind_")) {
				sqlSelect += "a.[Feb_Aggregated_Group_Ind_], ";
			}
			if (columnNameHashSet.Contains("Jan_Aggregated_Group_Ind_")) {
				sqlSelect += "a.[Jan_Aggregated_Group_Ind_], ";
			}
			if (columnNameHashSet.Contains("Jul_Aggregated_Group_Ind_")) {
				sqlSelect += "a.[Jul_Aggregated_Group_Ind_], ";
			}
			if (columnNameHashSet.Contains("Jun_Aggregated_Group_Ind_")) {
				sqlSelect += "a.[Jun_Aggregated_Group_Ind_], ";
			}
			if (columnNameHashSet.Contains("Feb_Total_Employee_Cnt_")) {
				sqlSelect += "a.[Feb_Total_Employee_Cnt_], ";
			}
			if (columnNameHashSet.Contains("_12Months_Aggregated_Group_Ind_")) {
				sqlSelect += "a.[_12Months_Aggregated_Group_Ind_], ";
			}
			if (columnNameHashSet.Contains("_12Months_Total_Employee_Cnt_")) {
				sqlSelect += "a.[_12Months_Total_Employee_Cnt_], ";
			}
			if (columnNameHashSet.Contains("_98_Offer_Method_")) {
				sqlSelect += "a.[_98_Offer_Method_], ";
			}
			if (columnNameHashSet.Contains("Qualifying_Offer_Method_")) {
				sqlSelect += "a.[Qualifying_Offer_Method_], ";
			}
			if (columnNameHashSet.Contains("Total_forms_on_behalf_")) {
				sqlSelect += "a.[Total_forms_on_behalf_], ";
			}
			if (columnNameHashSet.Contains("Authoritative_")) {
				sqlSelect += "a.[Authoritative_], ";
			}
			if (columnNameHashSet.Contains("Number_forms_transmittal_")) {
				sqlSelect += "a.[Number_forms_transmittal_], ";
			}
			if (columnNameHashSet.Contains("Designated_Contact_phone_")) {
				sqlSelect += "a.[Designated_Contact_phone_], ";
			}
			if (columnNameHashSet.Contains("Govt_Entity_Sufix_")) {
				sqlSelect += "a.[Govt_Entity_Sufix_], ";
			}
			if (columnNameHashSet.Contains("Govt_Entity_Last_name_")) {
				sqlSelect += "a.[Govt_Entity_Last_name_], ";
			}
			if (columnNameHashSet.Contains("Govt_Entity_Middle_name_")) {
				sqlSelect += "a.[Govt_Entity_Middle_name_], ";
			}
			if (columnNameHashSet.Contains("Govt_Entity_First_name_")) {
				sqlSelect += "a.[Govt_Entity_First_name_], ";
			}
			if (columnNameHashSet.Contains("Designated_Govt_Entity_Country_code_")) {
				sqlSelect += "a.[Designated_Govt_Entity_Country_code_], ";
			}
			if (columnNameHashSet.Contains("ZIP_code_")) {
				sqlSelect += "a.[ZIP_code_], ";
			}
			if (columnNameHashSet.Contains("Designated_Govt_Entity_State_Province_")) {
				sqlSelect += "a.[Designated_Govt_Entity_State_Province_], ";
			}
			if (columnNameHashSet.Contains("Designated_Govt_Entity_City_Town_")) {
				sqlSelect += "a.[Designated_Govt_Entity_City_Town_], ";
			}
			if (columnNameHashSet.Contains("Designated_Address_")) {
				sqlSelect += "a.[Designated_Address_], ";
			}
			// Designated_EIN_ is selected without an _enc companion, unlike
			// Employer_identification_number_ further down.
			if (columnNameHashSet.Contains("Designated_EIN_")) {
				sqlSelect += "a.[Designated_EIN_], ";
			}
			if (columnNameHashSet.Contains("Designated_Name_")) {
				sqlSelect += "a.[Designated_Name_], ";
			}
			if (columnNameHashSet.Contains("Contact_telephone_number_")) {
				sqlSelect += "a.[Contact_telephone_number_], ";
			}
			if (columnNameHashSet.Contains("ALE_Country_")) {
				sqlSelect += "a.[ALE_Country_], ";
			}
			if (columnNameHashSet.Contains("ALE_zipcode_")) {
				sqlSelect += "a.[ALE_zipcode_], ";
			}
			if (columnNameHashSet.Contains("State_province_")) {
				sqlSelect += "a.[State_province_], ";
			}
			if (columnNameHashSet.Contains("ALE_City_")) {
				sqlSelect += "a.[ALE_City_], ";
			}
			if (columnNameHashSet.Contains("ALE_Address_")) {
				sqlSelect += "a.[ALE_Address_], ";
			}
			// The ordinary employer identification column gets the same paired _enc column as the
			// Other_EIN_ columns.
			if (columnNameHashSet.Contains("Employer_identification_number_")) {
				sqlSelect += "a.[Employer_identification_number_], ";
				sqlSelect += "a.[Employer_identification_number__enc], ";
			}
			if (columnNameHashSet.Contains("ALE_Name_")) {
				sqlSelect += "a.[ALE_Name_], ";
			}
			if (columnNameHashSet.Contains("ALE_Email_")) {
				sqlSelect += "a.[ALE_Email_], ";
			}
			if (columnNameHashSet.Contains("ALE_Phone_Number_")) {
				sqlSelect += "a.[ALE_Phone_Number_], ";
			}
			if (columnNameHashSet.Contains("Corrected_")) {
				sqlSelect += "a.[Corrected_], ";
			}
			if (columnNameHashSet.Contains("ALE_Address_2")) {
				sqlSelect += "a.[ALE_Address_2], ";
			}
			if (columnNameHashSet.Contains("June_MEC_Offer_Yes_")) {
				sqlSelect += "a.[June_MEC_Offer_Yes_], ";
			}
			if (columnNameHashSet.Contains("June_MEC_Offer_No_")) {
				sqlSelect += "a.[June_MEC_Offer_No_], ";
			}
			if (columnNameHashSet.Contains("May_MEC_Offer_No_")) {
				sqlSelect += "a.[May_MEC_Offer_No_], ";
			}
			if (columnNameHashSet.Contains("May_MEC_Offer_Yes_")) {
				sqlSelect += "a.[May_MEC_Offer_Yes_], ";
			}
			if (columnNameHashSet.Contains("Apr_MEC_Offer_No_")) {
				sqlSelect += "a.[Apr_MEC_Offer_No_], ";
			}
			if (columnNameHashSet.Contains("Apr_MEC_Offer_Yes_")) {
				sqlSelect += "a.[Apr_MEC_Offer_Yes_], ";
			}
			if (columnNameHashSet.Contains("Mar_MEC_Offer_No_")) {
				sqlSelect += "a.[Mar_MEC_Offer_No_], ";
			}
			if (columnNameHashSet.Contains("Mar_MEC_Offer_Yes_")) {
				sqlSelect += "a.[Mar_MEC_Offer_Yes_], ";
			}
			if (columnNameHashSet.Contains("Feb_MEC_Offer_No_")) {
				sqlSelect += "a.[Feb_MEC_Offer_No_], ";
			}
			if (columnNameHashSet.Contains("Feb_MEC_Offer_Yes_")) {
				sqlSelect += "a.[Feb_MEC_Offer_Yes_], ";
			}
			if (columnNameHashSet.Contains("Jan_MEC_Offer_No_")) {
				sqlSelect += "a.[Jan_MEC_Offer_No_], ";
			}
			if (columnNameHashSet.Contains("Jan_MEC_Offer_Yes_")) {
				sqlSelect += "a.[Jan_MEC_Offer_Yes_], ";
			}
			if (columnNameHashSet.Contains("_12Month_MEC_Yes_")) {
				sqlSelect += "a.[_12Month_MEC_Yes_], ";
			}
			if (columnNameHashSet.Contains("_12Month_MEC_No_")) {
				sqlSelect += "a.[_12Month_MEC_No_], ";
			}
			if (columnNameHashSet.Contains("ALE_member_of_AggALE_Group_No_")) {
				sqlSelect += "a.[ALE_member_of_AggALE_Group_No_], ";
			}
			if (columnNameHashSet.Contains("ALE_member_of_AggALE_Group_Yes_")) {
				sqlSelect += "a.[ALE_member_of_AggALE_Group_Yes_], ";
			}
			if (columnNameHashSet.Contains("Jul_MEC_Offer_Yes_")) {
				sqlSelect += "a.[Jul_MEC_Offer_Yes_], ";
			}
			if (columnNameHashSet.Contains("Jul_MEC_Offer_No_")) {
				sqlSelect += "a.[Jul_MEC_Offer_No_], ";
			}
			if (columnNameHashSet.Contains("Aug_MEC_Offer_Yes_")) {
				sqlSelect += "a.[Aug_MEC_Offer_Yes_], ";
			}
			if (columnNameHashSet.Contains("Aug_MEC_Offer_No_")) {
				sqlSelect += "a.[Aug_MEC_Offer_No_], ";
			}
			if (columnNameHashSet.Contains("Sept_MEC_Offer_Yes_")) {
				sqlSelect += "a.[Sept_MEC_Offer_Yes_], ";
			}
			if (columnNameHashSet.Contains("Sept_MEC_Offer_No_")) {
				sqlSelect += "a.[Sept_MEC_Offer_No_], ";
			}
			if (columnNameHashSet.Contains("Oct_MEC_Offer_Yes_")) {
				sqlSelect += "a.[Oct_MEC_Offer_Yes_], ";
			}
			if (columnNameHashSet.Contains("Oct_MEC_Offer_No_")) {
				sqlSelect += "a.[Oct_MEC_Offer_No_], ";
			}
			if (columnNameHashSet.Contains("Nov_MEC_Offer_Yes_")) {
				sqlSelect += "a.[Nov_MEC_Offer_Yes_], ";
			}
			if (columnNameHashSet.Contains("Nov_MEC_Offer_No_")) {
				sqlSelect += "a.[Nov_MEC_Offer_No_], ";
			}
			if (columnNameHashSet.Contains("Dec_MEC_Offer_Yes_")) {
				sqlSelect += "a.[Dec_MEC_Offer_Yes_], ";
			}
			if (columnNameHashSet.Contains("Dec_MEC_Offer_No_")) {
				sqlSelect += "a.[Dec_MEC_Offer_No_], ";
			}
			if (columnNameHashSet.Contains("Contact_Name_First_Name_")) {
				sqlSelect += "a.[Contact_Name_First_Name_], ";
			}
			if (columnNameHashSet.Contains("Contact_Middle_Initial_")) {
				sqlSelect += "a.[Contact_Middle_Initial_], ";
			}
			if (columnNameHashSet.Contains("Contact_Last_Name_")) {
				sqlSelect += "a.[Contact_Last_Name_], ";
			}
			if (columnNameHashSet.Contains("Contact_Suffix_")) {
				sqlSelect += "a.[Contact_Suffix_], ";
			}
			// Drops the final ", " left by the last appended column. Because the base string
			// already ends that way, this never cuts into a column name. With no matches, "SELECT
			// a.[Id], " (15 characters) becomes Substring(0, 13), which is "SELECT a.[Id]".
			sqlSelect = sqlSelect.Substring(0, sqlSelect.Length - 2);
			// The result reads like ...a.[Contact_Suffix_] FROM [Forms2020].[1094-C] a INNER JOIN
			// @rows b ON a.[Id] = b.Id. The string is rebuilt on every call, although the column
			// lookup behind it is cached.
			return sqlSelect + sqlFromInner + sqlOn;
		}

		private string GetDeleteSql() {
			// The trailing space separates the alias from FROM, which has no leading space in this
			// method.
			string sqlSelect = "DELETE a ";
			string sqlFromInner = "FROM [Forms2020].[1094-C] a INNER JOIN @rows b ";
			string sqlOn = "ON a.[Id] = b.Id";
			return sqlSelect + sqlFromInner + sqlOn;
		}

		/// <summary>
		/// Lists the columns of a user-defined table type in declaration order. The first nonempty
		/// result is kept in the static _tableColumnNames and returned on every later call from any
		/// instance, whatever schema and type names are passed then. An empty result is not cached,
		/// so the catalog query runs again next time. The list returned is the cached instance
		/// itself, so changes a caller makes to it affect later calls.
		/// </summary>
		public List<string> GetTableParameterColumnNames(string schemaName, string tableTypeName) {
			if (_tableColumnNames.Count > 0) {
				return _tableColumnNames;
			}
			// Only a Closed connection is opened here; any other state is left as it is. The
			// connection is not closed afterwards, so it stays open for the caller.
			if (_connection.State == ConnectionState.Closed) {
				_connection.Open();
			}
			var columnNames = new List<string>();
			// sys.table_types supplies the type's table object id, sys.columns lists that object's
			// columns, and sys.schemas limits the match to the named schema. Ordering by column_id
			// returns the columns in the order they were declared.
			string sql =
				"SELECT c.name AS ColumnName\r\n                FROM sys.table_types tt\r\n                \tINNER JOIN sys.columns c ON c.object_id = tt.type_table_object_id\r\n                \tINNER JOIN sys.schemas s ON tt.schema_id=s.schema_id\r\n                WHERE tt.name=@tableTypeName\r\n                \tAND s.name=@schemaName\r\n                \tORDER BY tt.name, c.column_id";
			using (SqlCommand cmd = new SqlCommand()) {
				// SqlCommand throws if the connection has a pending local transaction that the
				// command is not assigned to. The command therefore joins _transaction whenever
				// one is set.
				if (_transaction != null) {
					cmd.Transaction = _transaction;
				}

				cmd.Connection = _connection;
				cmd.CommandType = CommandType.Text;
				cmd.CommandText = sql;
				// The type and schema names are passed as parameters instead of being spliced into
				// the query text.
				cmd.Parameters.AddWithValue("tableTypeName", tableTypeName);
				cmd.Parameters.AddWithValue("schemaName", schemaName);
				using (var sqlAdapter = new SqlDataAdapter(cmd)) {
					var ds = new DataSet();
					// Fill runs the query into a new DataTable. ds.Tables[0] is that single result
					// set, which has zero rows when no type with that name exists in that schema.
					sqlAdapter.Fill(ds);
					DataTable dataTable = ds.Tables[0];
					foreach (DataRow dataRow in dataTable.Rows) {
						// ColumnName is the alias given in the query text, so renaming it there
						// requires the same change here.
						columnNames.Add(dataRow["ColumnName"].ToString());
					}
				}
			}
			// The cache is set only after every row has been read, so an exception during the
			// query leaves the previous, empty cache in place.
			_tableColumnNames = columnNames;
			return columnNames;
		}

		/// <summary>
		/// Per-instance map from a row's long Id to its IForm1094C object, created with the
		/// instance, unlike the static column cache.
		/// </summary>
		private Dictionary<long, IForm1094C> _IdDataObjectDict = new Dictionary<long, IForm1094C>();
		/// <summary>
		/// Per-instance map keyed by a Guid instead of the long Id.
		/// </summary>
		private Dictionary<Guid, IForm1094C> _ObjectIdDataObjectDict = new Dictionary<Guid, IForm1094C>();
		/// <summary>
		/// Does no setup of its own; both dictionaries come from their field initializers.
		/// </summary>
		public _1094_C_DatabaseOperations() { }
		/// <summary>
		/// Static, so one column list is shared by all instances for the life of the process. It
		/// starts empty, which is what makes the first lookup query the database.
		/// </summary>
		private static List<string> _tableColumnNames = new List<string>();
		/// <summary>
		/// Signature for a routine that copies the fields of one IForm1094C into a command's
		/// parameter collection.
		/// </summary>
		private delegate void SetSqlParameters(SqlParameterCollection parameters, IForm1094C data);
	}
}
