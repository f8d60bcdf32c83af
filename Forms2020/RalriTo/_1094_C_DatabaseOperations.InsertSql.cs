/*
 * Builds the T-SQL text that copies rows from a source named @rows into the [Forms2020].[1094-C]
 * table, using only the columns that a lookup reports for the "1094-C_tbl" name. GetInsertSql
 * fetches that list and turns it into a set. It then walks a fixed sequence of known column names
 * and appends each one that is present to two parallel strings: the INSERT column list and the
 * SELECT list. Every branch appends the same name to both strings in the same step, so the nth
 * inserted column is always fed by the nth selected column. The finished string holds no data
 * values, and whoever runs it must supply @rows, for example as a table-valued parameter.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Linq;
using DorbeVo;
namespace RalriTo.Forms2020
{
    public partial class _1094_C_DatabaseOperations: IDatabaseOperations
    {
        private string GetInsertSql()
        {
            // The names passed here differ from the INSERT target: the lookup is for "1094-C_tbl"
            // while rows go into [1094-C]. A column is copied only if it is reported for
            // "1094-C_tbl", and it must then also exist in [1094-C] or the statement fails.
            List<string> dbnames = GetTableParameterColumnNames("Forms2020","1094-C_tbl");
            // A HashSet makes each of the many Contains checks below a constant-time lookup
            // instead of a list scan. The default string comparer is ordinal and case-sensitive,
            // so a reported "ale_name_" would not satisfy the "ALE_Name_" check.
            HashSet<string> columnNames = new HashSet<string>();
            // If the lookup returns null, this loop throws NullReferenceException. An empty list
            // leaves every optional column out. Duplicates in the list cannot add a column twice,
            // because only the fixed checks below decide what gets appended.
            foreach (string columnName in dbnames) { columnNames.Add(columnName); }
            // The target is written with bracketed, schema-qualified names because the hyphen in
            // 1094-C is not allowed in an unquoted T-SQL identifier. cmd collects the INSERT
            // column list and is left open after the parenthesis.
            String cmd = "INSERT INTO [Forms2020].[1094-C] (";
            // prm starts by closing that parenthesis, so when the two strings are joined the
            // column list ends exactly where SELECT begins.
            String prm = ") SELECT ";

            // Id is appended without checking the set, so both @rows and [Forms2020].[1094-C] must
            // have an Id column. It also ensures each string ends with at least one ", " before
            // trimming, so the two-character cut at the end never reaches the fixed prefix.
            cmd += "[Id], "; prm += "[Id], ";
            // Each EIN check adds two columns: the plain one and its __enc companion. Only the
            // plain name is looked up. Whenever Other_EIN_64_ is in the set, Other_EIN_64__enc
            // must therefore exist in @rows and in the target as well, or SQL Server rejects the
            // statement with an invalid column name error.
            if (columnNames.Contains("Other_EIN_64_")) { cmd += "[Other_EIN_64_], "; prm += "[Other_EIN_64_], "; 
             cmd += "[Other_EIN_64__enc], "; prm += "[Other_EIN_64__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_63_")) { cmd += "[Other_EIN_63_], "; prm += "[Other_EIN_63_], "; 
             cmd += "[Other_EIN_63__enc], "; prm += "[Other_EIN_63__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_62_")) { cmd += "[Other_EIN_62_], "; prm += "[Other_EIN_62_], "; 
             cmd += "[Other_EIN_62__enc], "; prm += "[Other_EIN_62__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_47_")) { cmd += "[Other_EIN_47_], "; prm += "[Other_EIN_47_], "; 
             cmd += "[Other_EIN_47__enc], "; prm += "[Other_EIN_47__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_61_")) { cmd += "[Other_EIN_61_], "; prm += "[Other_EIN_61_], "; 
             cmd += "[Other_EIN_61__enc], "; prm += "[Other_EIN_61__enc], "; 
            }
            // Name columns, unlike the EIN ones, add a single column with no __enc pair. The
            // checks are not grouped by number or kind. This only affects column order, which is
            // harmless because both lists receive the same order.
            if (columnNames.Contains("Other_Name61_1_")) { cmd += "[Other_Name61_1_], "; prm += "[Other_Name61_1_], "; }
            if (columnNames.Contains("Other_Name46_1_")) { cmd += "[Other_Name46_1_], "; prm += "[Other_Name46_1_], "; }
            if (columnNames.Contains("Other_EIN_60_")) { cmd += "[Other_EIN_60_], "; prm += "[Other_EIN_60_], "; 
             cmd += "[Other_EIN_60__enc], "; prm += "[Other_EIN_60__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_59_")) { cmd += "[Other_EIN_59_], "; prm += "[Other_EIN_59_], "; 
             cmd += "[Other_EIN_59__enc], "; prm += "[Other_EIN_59__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_58_")) { cmd += "[Other_EIN_58_], "; prm += "[Other_EIN_58_], "; 
             cmd += "[Other_EIN_58__enc], "; prm += "[Other_EIN_58__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_57_")) { cmd += "[Other_EIN_57_], "; prm += "[Other_EIN_57_], "; 
             cmd += "[Other_EIN_57__enc], "; prm += "[Other_EIN_57__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_56_")) { cmd += "[Other_EIN_56_], "; prm += "[Other_EIN_56_], "; 
             cmd += "[Other_EIN_56__enc], "; prm += "[Other_EIN_56__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_55_")) { cmd += "[Other_EIN_55_], "; prm += "[Other_EIN_55_], "; 
             cmd += "[Other_EIN_55__enc], "; prm += "[Other_EIN_55__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_54_")) { cmd += "[Other_EIN_54_], "; prm += "[Other_EIN_54_], "; 
             cmd += "[Other_EIN_54__enc], "; prm += "[Other_EIN_54__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_53_")) { cmd += "[Other_EIN_53_], "; prm += "[Other_EIN_53_], "; 
             cmd += "[Other_EIN_53__enc], "; prm += "[Other_EIN_53__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_51_")) { cmd += "[Other_EIN_51_], "; prm += "[Other_EIN_51_], "; 
             cmd += "[Other_EIN_51__enc], "; prm += "[Other_EIN_51__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_50_")) { cmd += "[Other_EIN_50_], "; prm += "[Other_EIN_50_], "; 
             cmd += "[Other_EIN_50__enc], "; prm += "[Other_EIN_50__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_49_")) { cmd += "[Other_EIN_49_], "; prm += "[Other_EIN_49_], "; 
             cmd += "[Other_EIN_49__enc], "; prm += "[Other_EIN_49__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_48_")) { cmd += "[Other_EIN_48_], "; prm += "[Other_EIN_48_], "; 
             cmd += "[Other_EIN_48__enc], "; prm += "[Other_EIN_48__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_46_")) { cmd += "[Other_EIN_46_], "; prm += "[Other_EIN_46_], "; 
             cmd += "[Other_EIN_46__enc], "; prm += "[Other_EIN_46__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_45_")) { cmd += "[Other_EIN_45_], "; prm += "[Other_EIN_45_], "; 
             cmd += "[Other_EIN_45__enc], "; prm += "[Other_EIN_45__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_44_")) { cmd += "[Other_EIN_44_], "; prm += "[Other_EIN_44_], "; 
             cmd += "[Other_EIN_44__enc], "; prm += "[Other_EIN_44__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_43_")) { cmd += "[Other_EIN_43_], "; prm += "[Other_EIN_43_], "; 
             cmd += "[Other_EIN_43__enc], "; prm += "[Other_EIN_43__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_41_")) { cmd += "[Other_EIN_41_], "; prm += "[Other_EIN_41_], "; 
             cmd += "[Other_EIN_41__enc], "; prm += "[Other_EIN_41__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_40_")) { cmd += "[Other_EIN_40_], "; prm += "[Other_EIN_40_], "; 
             cmd += "[Other_EIN_40__enc], "; prm += "[Other_EIN_40__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_39_")) { cmd += "[Other_EIN_39_], "; prm += "[Other_EIN_39_], "; 
             cmd += "[Other_EIN_39__enc], "; prm += "[Other_EIN_39__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_38_")) { cmd += "[Other_EIN_38_], "; prm += "[Other_EIN_38_], "; 
             cmd += "[Other_EIN_38__enc], "; prm += "[Other_EIN_38__enc], "; 
            }
            if (columnNames.Contains("Other_EIN_37_")) { cmd += "[Other_EIN_37_], "; prm += "[Other_EIN_37_], "; 
             cmd += "[Other_EIN_37__enc], "; prm += "[Other_EIN_37__enc], "; 
            }
            // These Other_Name…_1_ checks use numbers that also appear in the EIN checks, but each
            // name is looked up on its own. A table can therefore carry an EIN column without the
            // matching name column, or the reverse.
            if (columnNames.Contains("Other_Name65_1_")) { cmd += "[Other_Name65_1_], "; prm += "[Other_Name65_1_], "; }
            if (columnNames.Contains("Other_Name64_1_")) { cmd += "[Other_Name64_1_], "; prm += "[Other_Name64_1_], "; }
            if (columnNames.Contains("Other_Name63_1_")) { cmd += "[Other_Name63_1_], "; prm += "[Other_Name63_1_], "; }
            if (columnNames.Contains("Other_Name62_1_")) { cmd += "[Other_Name62_1_], "; prm += "[Other_Name62_1_], "; }
            if (columnNames.Contains("Other_Name60_1_")) { cmd += "[Other_Name60_1_], "; prm += "[Other_Name60_1_], "; }
            if (columnNames.Contains("Other_Name59_1_")) { cmd += "[Other_Name59_1_], "; prm += "[Other_Name59_1_], "; }
            if (columnNames.Contains("Other_Name44_1_")) { cmd += "[Other_Name44_1_], "; prm += "[Other_Name44_1_], "; }
            if (columnNames.Contains("Other_Name58_1_")) { cmd += "[Other_Name58_1_], "; prm += "[Other_Name58_1_], "; }
            if (columnNames.Contains("Other_Name57_1_")) { cmd += "[Other_Name57_1_], "; prm += "[Other_Name57_1_], "; }
            if (columnNames.Contains("Other_Name56_1_")) { cmd += "[Other_Name56_1_], "; prm += "[Other_Name56_1_], "; }
            if (columnNames.Contains("Other_Name54_1_")) { cmd += "[Other_Name54_1_], "; prm += "[Other_Name54_1_], "; }
            if (columnNames.Contains("Other_Name53_1_")) { cmd += "[Other_Name53_1_], "; prm += "[Other_Name53_1_], "; }
            if (columnNames.Contains("Other_Name51_1_")) { cmd += "[Other_Name51_1_], "; prm += "[Other_Name51_1_], "; }
            if (columnNames.Contains("Other_Name50_1_")) { cmd += "[Other_Name50_1_], "; prm += "[Other_Name50_1_], "; }
            if (columnNames.Contains("Other_Name49_1_")) { cmd += "[Other_Name49_1_], "; prm += "[Other_Name49_1_], "; }
            if (columnNames.Contains("Other_Name48_1_")) { cmd += "[Other_Name48_1_], "; prm += "[Other_Name48_1_], "; }
            if (columnNames.Contains("Other_Name47_1_")) { cmd += "[Other_Name47_1_], "; prm += "[Other_Name47_1_], "; }
            if (columnNames.Contains("Other_Name45_1_")) { cmd += "[Other_Name45_1_], "; prm += "[Other_Name45_1_], "; }
            if (columnNames.Contains("Other_Name43_1_")) { cmd += "[Other_Name43_1_], "; prm += "[Other_Name43_1_], "; }
            // Other_EIN_42_ sits among the name checks rather than in the first EIN run, as do
            // Other_EIN_52_, Other_EIN_36_ and Other_EIN_65_ further down. All of them follow the
            // same pair rule and bring their unchecked __enc column along.
            if (columnNames.Contains("Other_EIN_42_")) { cmd += "[Other_EIN_42_], "; prm += "[Other_EIN_42_], "; 
             cmd += "[Other_EIN_42__enc], "; prm += "[Other_EIN_42__enc], "; 
            }
            if (columnNames.Contains("Other_Name42_1_")) { cmd += "[Other_Name42_1_], "; prm += "[Other_Name42_1_], "; }
            if (columnNames.Contains("Other_Name41_1_")) { cmd += "[Other_Name41_1_], "; prm += "[Other_Name41_1_], "; }
            if (columnNames.Contains("Other_Name55_1_")) { cmd += "[Other_Name55_1_], "; prm += "[Other_Name55_1_], "; }
            if (columnNames.Contains("Other_Name40_1_")) { cmd += "[Other_Name40_1_], "; prm += "[Other_Name40_1_], "; }
            if (columnNames.Contains("Other_Name39_1_")) { cmd += "[Other_Name39_1_], "; prm += "[Other_Name39_1_], "; }
            if (columnNames.Contains("Other_Name38_1_")) { cmd += "[Other_Name38_1_], "; prm += "[Other_Name38_1_], "; }
            if (columnNames.Contains("Other_EIN_52_")) { cmd += "[Other_EIN_52_], "; prm += "[Other_EIN_52_], "; 
             cmd += "[Other_EIN_52__enc], "; prm += "[Other_EIN_52__enc], "; 
            }
            if (columnNames.Contains("Other_Name52_1_")) { cmd += "[Other_Name52_1_], "; prm += "[Other_Name52_1_], "; }
            if (columnNames.Contains("Other_Name37_1_")) { cmd += "[Other_Name37_1_], "; prm += "[Other_Name37_1_], "; }
            if (columnNames.Contains("Other_EIN_36_")) { cmd += "[Other_EIN_36_], "; prm += "[Other_EIN_36_], "; 
             cmd += "[Other_EIN_36__enc], "; prm += "[Other_EIN_36__enc], "; 
            }
            if (columnNames.Contains("Other_Name36_1_")) { cmd += "[Other_Name36_1_], "; prm += "[Other_Name36_1_], "; }
            if (columnNames.Contains("Other_EIN_65_")) { cmd += "[Other_EIN_65_], "; prm += "[Other_EIN_65_], "; 
             cmd += "[Other_EIN_65__enc], "; prm += "[Other_EIN_65__enc], "; 
            }
            // Each month is its own optional column. If a table lacks, say, the Sept count, that
            // column is left out of both lists, and the target column gets its default, or NULL if
            // it has none. If it allows neither, the insert fails. Feb_Total_Employee_Cnt_ is
            // checked later, after the aggregated-group columns, which only shifts its position in
            // both lists.
            if (columnNames.Contains("Dec_Total_Employee_Cnt_")) { cmd += "[Dec_Total_Employee_Cnt_], "; prm += "[Dec_Total_Employee_Cnt_], "; }
            if (columnNames.Contains("Nov_Total_Employee_Cnt_")) { cmd += "[Nov_Total_Employee_Cnt_], "; prm += "[Nov_Total_Employee_Cnt_], "; }
            if (columnNames.Contains("Oct_Total_Employee_Cnt_")) { cmd += "[Oct_Total_Employee_Cnt_], "; prm += "[Oct_Total_Employee_Cnt_], "; }
            if (columnNames.Contains("Sept_Total_Employee_Cnt_")) { cmd += "[Sept_Total_Employee_Cnt_], "; prm += "[Sept_Total_Employee_Cnt_], "; }
            if (columnNames.Contains("Aug_Total_Employee_Cnt_")) { cmd += "[Aug_Total_Employee_Cnt_], "; prm += "[Aug_Total_Employee_Cnt_], "; }
            if (columnNames.Contains("Jul_Total_Employee_Cnt_")) { cmd += "[Jul_Total_Employee_Cnt_], "; prm += "[Jul_Total_Employee_Cnt_], "; }
            if (columnNames.Contains("Jun_Total_Employee_Cnt_")) { cmd += "[Jun_Total_Employee_Cnt_], "; prm += "[Jun_Total_Employee_Cnt_], "; }
            if (columnNames.Contains("May_Total_Employee_Cnt_")) { cmd += "[May_Total_Employee_Cnt_], "; prm += "[May_Total_Employee_Cnt_], "; }
            if (columnNames.Contains("Apr_Total_Employee_Cnt_")) { cmd += "[Apr_Total_Employee_Cnt_], "; prm += "[Apr_Total_Employee_Cnt_], "; }
            if (columnNames.Contains("Mar_Total_Employee_Cnt_")) { cmd += "[Mar_Total_Employee_Cnt_], "; prm += "[Mar_Total_Employee_Cnt_], "; }
            if (columnNames.Contains("Jan_Total_Employee_Cnt_")) { cmd += "[Jan_Total_Employee_Cnt_], "; prm += "[Jan_Total_Employee_Cnt_], "; }
            if (columnNames.Contains("Dec_ALE_Member_FTE_Cnt_")) { cmd += "[Dec_ALE_Member_FTE_Cnt_], "; prm += "[Dec_ALE_Member_FTE_Cnt_], "; }
            if (columnNames.Contains("Nov_ALE_Member_FTE_Cnt_")) { cmd += "[Nov_ALE_Member_FTE_Cnt_], "; prm += "[Nov_ALE_Member_FTE_Cnt_], "; }
            if (columnNames.Contains("Oct_ALE_Member_FTE_Cnt_")) { cmd += "[Oct_ALE_Member_FTE_Cnt_], "; prm += "[Oct_ALE_Member_FTE_Cnt_], "; }
            if (columnNames.Contains("Sept_ALE_Member_FTE_Cnt_")) { cmd += "[Sept_ALE_Member_FTE_Cnt_], "; prm += "[Sept_ALE_Member_FTE_Cnt_], "; }
            if (columnNames.Contains("Aug_ALE_Member_FTE_Cnt_")) { cmd += "[Aug_ALE_Member_FTE_Cnt_], "; prm += "[Aug_ALE_Member_FTE_Cnt_], "; }
            if (columnNames.Contains("Jul_ALE_Member_FTE_Cnt_")) { cmd += "[Jul_ALE_Member_FTE_Cnt_], "; prm += "[Jul_ALE_Member_FTE_Cnt_], "; }
            if (columnNames.Contains("Jun_ALE_Member_FTE_Cnt_")) { cmd += "[Jun_ALE_Member_FTE_Cnt_], "; prm += "[Jun_ALE_Member_FTE_Cnt_], "; }
            if (columnNames.Contains("May_ALE_Member_FTE_Cnt_")) { cmd += "[May_ALE_Member_FTE_Cnt_], "; prm += "[May_ALE_Member_FTE_Cnt_], "; }
            if (columnNames.Contains("Apr_ALE_Member_FTE_Cnt_")) { cmd += "[Apr_ALE_Member_FTE_Cnt_], "; prm += "[Apr_ALE_Member_FTE_Cnt_], "; }
            if (columnNames.Contains("Mar_ALE_Member_FTE_Cnt_")) { cmd += "[Mar_ALE_Member_FTE_Cnt_], "; prm += "[Mar_ALE_Member_FTE_Cnt_], "; }
            if (columnNames.Contains("Feb_ALE_Member_FTE_Cnt_")) { cmd += "[Feb_ALE_Member_FTE_Cnt_], "; prm += "[Feb_ALE_Member_FTE_Cnt_], "; }
            if (columnNames.Contains("Jan_ALE_Member_FTE_Cnt_")) { cmd += "[Jan_ALE_Member_FTE_Cnt_], "; prm += "[Jan_ALE_Member_FTE_Cnt_], "; }
            // Names that start with an underscore need no special handling, because every name is
            // wrapped in brackets anyway.
            if (columnNames.Contains("_12Months_ALE_Member_FTE_Cnt_")) { cmd += "[_12Months_ALE_Member_FTE_Cnt_], "; prm += "[_12Months_ALE_Member_FTE_Cnt_], "; }
            if (columnNames.Contains("Dec_Aggregated_Group_Ind_")) { cmd += "[Dec_Aggregated_Group_Ind_], "; prm += "[Dec_Aggregated_Group_Ind_], "; }
            if (columnNames.Contains("Nov_Aggregated_Group_Ind_")) { cmd += "[Nov_Aggregated_Group_Ind_], "; prm += "[Nov_Aggregated_Group_Ind_], "; }
            if (columnNames.Contains("Oct_Aggregated_Group_Ind_")) { cmd += "[Oct_Aggregated_Group_Ind_], "; prm += "[Oct_Aggregated_Group_Ind_], "; }
            if (columnNames.Contains("Sept_Aggregated_Group_Ind_")) { cmd += "[Sept_Aggregated_Group_Ind_], "; prm += "[Sept_Aggregated_Group_Ind_], "; }
            // Matching is exact, so only the spellings written here are picked up.
            // Aug_Aggregated_Group_Ind_1 and Apr_Aggregated_Group_Ind_1 end in 1, unlike the other
            // months, and a reported column spelled any other way is not copied.
            if (columnNames.Contains("Aug_Aggregated_Group_Ind_1")) { cmd += "[Aug_Aggregated_Group_Ind_1], "; prm += "[Aug_Aggregated_Group_Ind_1], "; }
            if (columnNames.Contains("May_Aggregated_Group_Ind_")) { cmd += "[May_Aggregated_Group_Ind_], "; prm += "[May_Aggregated_Group_Ind_], "; }
            if (columnNames.Contains("Apr_Aggregated_Group_Ind_1")) { cmd += "[Apr_Aggregated_Group_Ind_1], "; prm += "[Apr_Aggregated_Group_Ind_1], "; }
            if (columnNames.Contains("Mar_Aggregated_Group_Ind_")) { cmd += "[Mar_Aggregated_Group_Ind_], "; prm += "[Mar_Aggregated_Group_Ind_], "; }
            if (columnNames.Contains("Feb_Aggregated_Group_Ind_")) { cmd += "[Feb_Aggregated_Group_Ind_], "; prm += "[Feb_Aggregated_Group_Ind_], "; }
            if (columnNames.Contains("Jan_Aggregated_Group_Ind_")) { cmd += "[Jan_Aggregated_Group_Ind_], "; prm += "[Jan_Aggregated_Group_Ind_], "; }
            if (columnNames.Contains("Jul_Aggregated_Group_Ind_")) { cmd += "[Jul_Aggregated_Group_Ind_], "; prm += "[Jul_Aggregated_Group_Ind_], "; }
            if (columnNames.Contains("Jun_Aggregated_Group_Ind_")) { cmd += "[Jun_Aggregated_Group_Ind_], "; prm += "[Jun_Aggregated_Group_Ind_], "; }
            if (columnNames.Contains("Feb_Total_Employee_Cnt_")) { cmd += "[Feb_Total_Employee_Cnt_], "; prm += "[Feb_Total_Employee_Cnt_], "; }
            if (columnNames.Contains("_12Months_Aggregated_Group_Ind_")) { cmd += "[_12Months_Aggregated_Group_Ind_], "; prm += "[_12Months_Aggregated_Group_Ind_], "; }
            if (columnNames.Contains("_12Months_Total_Employee_Cnt_")) { cmd += "[_12Months_Total_Employee_Cnt_], "; prm += "[_12Months_Total_Employee_Cnt_], "; }
            // Columns that the lookup reports but no check names are never copied. The set only
            // gates this fixed list and adds no text of its own to the SQL, so every identifier in
            // the result is one of the literals written here.
            if (columnNames.Contains("_98_Offer_Method_")) { cmd += "[_98_Offer_Method_], "; prm += "[_98_Offer_Method_], "; }
            if (columnNames.Contains("Qualifying_Offer_Method_")) { cmd += "[Qualifying_Offer_Method_], "; prm += "[Qualifying_Offer_Method_], "; }
            if (columnNames.Contains("Total_forms_on_behalf_")) { cmd += "[Total_forms_on_behalf_], "; prm += "[Total_forms_on_behalf_], "; }
            if (columnNames.Contains("Authoritative_")) { cmd += "[Authoritative_], "; prm += "[Authoritative_], "; }
            if (columnNames.Contains("Number_forms_transmittal_")) { cmd += "[Number_forms_transmittal_], "; prm += "[Number_forms_transmittal_], "; }
            if (columnNames.Contains("Designated_Contact_phone_")) { cmd += "[Designated_Contact_phone_], "; prm += "[Designated_Contact_phone_], "; }
            if (columnNames.Contains("Govt_Entity_Sufix_")) { cmd += "[Govt_Entity_Sufix_], "; prm += "[Govt_Entity_Sufix_], "; }
            if (columnNames.Contains("Govt_Entity_Last_name_")) { cmd += "[Govt_Entity_Last_name_], "; prm += "[Govt_Entity_Last_name_], "; }
            if (columnNames.Contains("Govt_Entity_Middle_name_")) { cmd += "[Govt_Entity_Middle_name_], "; prm += "[Govt_Entity_Middle_name_], "; }
            if (columnNames.Contains("Govt_Entity_First_name_")) { cmd += "[Govt_Entity_First_name_], "; prm += "[Govt_Entity_First_name_], "; }
            if (columnNames.Contains("Designated_Govt_Entity_Country_code_")) { cmd += "[Designated_Govt_Entity_Country_code_], "; prm += "[Designated_Govt_Entity_Country_code_], "; }
            if (columnNames.Contains("ZIP_code_")) { cmd += "[ZIP_code_], "; prm += "[ZIP_code_], "; }
            if (columnNames.Contains("Designated_Govt_Entity_State_Province_")) { cmd += "[Designated_Govt_Entity_State_Province_], "; prm += "[Designated_Govt_Entity_State_Province_], "; }
            if (columnNames.Contains("Designated_Govt_Entity_City_Town_")) { cmd += "[Designated_Govt_Entity_City_Town_], "; prm += "[Designated_Govt_Entity_City_Town_], "; }
            if (columnNames.Contains("Designated_Address_")) { cmd += "[Designated_Address_], "; prm += "[Designated_Address_], "; }
            // Designated_EIN_ is added alone, without an __enc pair, unlike the Other_EIN columns
            // and Employer_identification_number_.
            if (columnNames.Contains("Designated_EIN_")) { cmd += "[Designated_EIN_], "; prm += "[Designated_EIN_], "; }
            if (columnNames.Contains("Designated_Name_")) { cmd += "[Designated_Name_], "; prm += "[Designated_Name_], "; }
            if (columnNames.Contains("Contact_telephone_number_")) { cmd += "[Contact_telephone_number_], "; prm += "[Contact_telephone_number_], "; }
            if (columnNames.Contains("ALE_Country_")) { cmd += "[ALE_Country_], "; prm += "[ALE_Country_], "; }
            if (columnNames.Contains("ALE_zipcode_")) { cmd += "[ALE_zipcode_], "; prm += "[ALE_zipcode_], "; }
            if (columnNames.Contains("State_province_")) { cmd += "[State_province_], "; prm += "[State_province_], "; }
            if (columnNames.Contains("ALE_City_")) { cmd += "[ALE_City_], "; prm += "[ALE_City_], "; }
            if (columnNames.Contains("ALE_Address_")) { cmd += "[ALE_Address_], "; prm += "[ALE_Address_], "; }
            // Employer_identification_number_ follows the EIN pair rule. It brings
            // Employer_identification_number__enc with it without a separate check, so that column
            // must exist wherever the plain one does.
            if (columnNames.Contains("Employer_identification_number_")) { cmd += "[Employer_identification_number_], "; prm += "[Employer_identification_number_], ";
                cmd += "[Employer_identification_number__enc], "; prm += "[Employer_identification_number__enc], "; 
            }
            if (columnNames.Contains("ALE_Name_")) { cmd += "[ALE_Name_], "; prm += "[ALE_Name_], "; }
            if (columnNames.Contains("ALE_Email_")) { cmd += "[ALE_Email_], "; prm += "[ALE_Email_], "; }
            if (columnNames.Contains("ALE_Phone_Number_")) { cmd += "[ALE_Phone_Number_], "; prm += "[ALE_Phone_Number_], "; }
            if (columnNames.Contains("Corrected_")) { cmd += "[Corrected_], "; prm += "[Corrected_], "; }
            // ALE_Address_2 is its own check, separate from ALE_Address_ above. Either or both may
            // be present, and each is copied only when reported.
            if (columnNames.Contains("ALE_Address_2")) { cmd += "[ALE_Address_2], "; prm += "[ALE_Address_2], "; }
            // The Yes and No flags for each month are separate columns checked independently, so a
            // table may carry one without the other. Nothing here relates their values; they are
            // copied as stored in @rows.
            if (columnNames.Contains("June_MEC_Offer_Yes_")) { cmd += "[June_MEC_Offer_Yes_], "; prm += "[June_MEC_Offer_Yes_], "; }
            if (columnNames.Contains("June_MEC_Offer_No_")) { cmd += "[June_MEC_Offer_No_], "; prm += "[June_MEC_Offer_No_], "; }
            if (columnNames.Contains("May_MEC_Offer_No_")) { cmd += "[May_MEC_Offer_No_], "; prm += "[May_MEC_Offer_No_], "; }
            if (columnNames.Contains("May_MEC_Offer_Yes_")) { cmd += "[May_MEC_Offer_Yes_], "; prm += "[May_MEC_Offer_Yes_], "; }
            if (columnNames.Contains("Apr_MEC_Offer_No_")) { cmd += "[Apr_MEC_Offer_No_], "; prm += "[Apr_MEC_Offer_No_], "; }
            if (columnNames.Contains("Apr_MEC_Offer_Yes_")) { cmd += "[Apr_MEC_Offer_Yes_], "; prm += "[Apr_MEC_Offer_Yes_], "; }
            if (columnNames.Contains("Mar_MEC_Offer_No_")) { cmd += "[Mar_MEC_Offer_No_], "; prm += "[Mar_MEC_Offer_No_], "; }
            if (columnNames.Contains("Mar_MEC_Offer_Yes_")) { cmd += "[Mar_MEC_Offer_Yes_], "; prm += "[Mar_MEC_Offer_Yes_], "; }
            if (columnNames.Contains("Feb_MEC_Offer_No_")) { cmd += "[Feb_MEC_Offer_No_], "; prm += "[Feb_MEC_Offer_No_], "; }
            if (columnNames.Contains("Feb_MEC_Offer_Yes_")) { cmd += "[Feb_MEC_Offer_Yes_], "; prm += "[Feb_MEC_Offer_Yes_], "; }
            if (columnNames.Contains("Jan_MEC_Offer_No_")) { cmd += "[Jan_MEC_Offer_No_], "; prm += "[Jan_MEC_Offer_No_], "; }
            if (columnNames.Contains("Jan_MEC_Offer_Yes_")) { cmd += "[Jan_MEC_Offer_Yes_], "; prm += "[Jan_MEC_Offer_Yes_], "; }
            // _12Month_ is singular here, while the counts above use _12Months_. Each check
            // matches only its own spelling.
            if (columnNames.Contains("_12Month_MEC_Yes_")) { cmd += "[_12Month_MEC_Yes_], "; prm += "[_12Month_MEC_Yes_], "; }
            if (columnNames.Contains("_12Month_MEC_No_")) { cmd += "[_12Month_MEC_No_], "; prm += "[_12Month_MEC_No_], "; }
            if (columnNames.Contains("ALE_member_of_AggALE_Group_No_")) { cmd += "[ALE_member_of_AggALE_Group_No_], "; prm += "[ALE_member_of_AggALE_Group_No_], "; }
            if (columnNames.Contains("ALE_member_of_AggALE_Group_Yes_")) { cmd += "[ALE_member_of_AggALE_Group_Yes_], "; prm += "[ALE_member_of_AggALE_Group_Yes_], "; }
            if (columnNames.Contains("Jul_MEC_Offer_Yes_")) { cmd += "[Jul_MEC_Offer_Yes_], "; prm += "[Jul_MEC_Offer_Yes_], "; }
            if (columnNames.Contains("Jul_MEC_Offer_No_")) { cmd += "[Jul_MEC_Offer_No_], "; prm += "[Jul_MEC_Offer_No_], "; }
            if (columnNames.Contains("Aug_MEC_Offer_Yes_")) { cmd += "[Aug_MEC_Offer_Yes_], "; prm += "[Aug_MEC_Offer_Yes_], "; }
            if (columnNames.Contains("Aug_MEC_Offer_No_")) { cmd += "[Aug_MEC_Offer_No_], "; prm += "[Aug_MEC_Offer_No_], "; }
            if (columnNames.Contains("Sept_MEC_Offer_Yes_")) { cmd += "[Sept_MEC_Offer_Yes_], "; prm += "[Sept_MEC_Offer_Yes_], "; }
            if (columnNames.Contains("Sept_MEC_Offer_No_")) { cmd += "[Sept_MEC_Offer_No_], "; prm += "[Sept_MEC_Offer_No_], "; }
            if (columnNames.Contains("Oct_MEC_Offer_Yes_")) { cmd += "[Oct_MEC_Offer_Yes_], "; prm += "[Oct_MEC_Offer_Yes_], "; }
            if (columnNames.Contains("Oct_MEC_Offer_No_")) { cmd += "[Oct_MEC_Offer_No_], "; prm += "[Oct_MEC_Offer_No_], "; }
            if (columnNames.Contains("Nov_MEC_Offer_Yes_")) { cmd += "[Nov_MEC_Offer_Yes_], "; prm += "[Nov_MEC_Offer_Yes_], "; }
            if (columnNames.Contains("Nov_MEC_Offer_No_")) { cmd += "[Nov_MEC_Offer_No_], "; prm += "[Nov_MEC_Offer_No_], "; }
            if (columnNames.Contains("Dec_MEC_Offer_Yes_")) { cmd += "[Dec_MEC_Offer_Yes_], "; prm += "[Dec_MEC_Offer_Yes_], "; }
            if (columnNames.Contains("Dec_MEC_Offer_No_")) { cmd += "[Dec_MEC_Offer_No_], "; prm += "[Dec_MEC_Offer_No_], "; }
            // The contact name checks come last, so when present, Contact_Suffix_ is the final
            // column and its trailing separator is the one the trim removes.
            if (columnNames.Contains("Contact_Name_First_Name_")) { cmd += "[Contact_Name_First_Name_], "; prm += "[Contact_Name_First_Name_], "; }
            if (columnNames.Contains("Contact_Middle_Initial_")) { cmd += "[Contact_Middle_Initial_], "; prm += "[Contact_Middle_Initial_], "; }
            if (columnNames.Contains("Contact_Last_Name_")) { cmd += "[Contact_Last_Name_], "; prm += "[Contact_Last_Name_], "; }
            if (columnNames.Contains("Contact_Suffix_")) { cmd += "[Contact_Suffix_], "; prm += "[Contact_Suffix_], "; }
            // Every append ends with ", ", so cutting two characters removes only the last
            // separator. For example, with just Id present, "INSERT INTO [Forms2020].[1094-C]
            // ([Id], " becomes "INSERT INTO [Forms2020].[1094-C] ([Id]".
            cmd = cmd.Substring(0,cmd.Length-2);
            // The same cut on prm turns ") SELECT [Id], " into ") SELECT [Id]". Without either
            // trim, a dangling comma would sit before the next clause and the SQL would not parse.
            prm = prm.Substring(0,prm.Length-2);
            // For the Id-only case, joining gives INSERT INTO [Forms2020].[1094-C] ([Id]) SELECT
            // [Id] FROM @rows. In T-SQL, FROM @rows names a table variable or table-valued
            // parameter, so the command that runs this text must provide @rows with every listed
            // column.
            return cmd + prm + " FROM @rows";
        }
    }
}
