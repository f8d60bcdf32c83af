/*
 * Turns a list of IForm1094C records into a DataTable, with one row per record and one column per
 * name that GetTableParameterColumnNames returns for "Forms2020" and "1094-C_tbl". The column list
 * is read once and used twice: it becomes the table schema, and it fills a HashSet that decides,
 * field by field, whether a property is copied. Identifier fields go through the _encrypt field
 * into a companion "_enc" column when that field is set. Fields that are compared with null are
 * written as DBNull.Value when they are null. The schema is built before any row, and each row
 * joins the table only after all its fields are written.
 */
namespace RalriTo.Forms2020
{
    using DorbeVo;
    using DorbeVo.Forms2020;
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.Linq;

    public partial class _1094_C_DatabaseOperations : DorbeVo.IDatabaseOperations
    {
        /// <summary>
        /// Returns a new table whose rows keep the order of dataItems. Two conditions must hold, or
        /// the first record's writes throw ArgumentException from the row indexer: the column list
        /// must contain "Id", and for each identifier column it contains, the matching "_enc"
        /// column. Columns that no block below writes keep their DBNull default in every row. A
        /// property whose column is absent from the list is dropped without any error or log.
        /// </summary>
        private DataTable GetDataIntoTableValue(List<IForm1094C> dataItems)
        {
            // A new table is created on each call, so the caller owns the result and nothing from
            // an earlier call carries over into it.
            DataTable tbl = new DataTable();
            // The order of this list becomes the table's column order. The blocks below write by
            // column name, so their own order has no effect on the layout of the result.
            List<string> columns = GetTableParameterColumnNames("Forms2020", "1094-C_tbl");
            // A HashSet<string> built with the default comparer matches names ordinally and
            // case-sensitively. Each Contains string below must therefore equal the returned name
            // exactly. For example, "Aug_Aggregated_Group_Ind_1" matches only a column spelled
            // with that trailing 1.
            HashSet<string> columnCache = new HashSet<string>();
            // Each name goes into both the schema and the set in a single pass, which keeps the
            // two in step. A repeated name would make Columns.Add throw DuplicateNameException,
            // while the HashSet would simply ignore it, so the list must contain each name only
            // once.
            foreach (string s in columns)
            {
                // The column is added by name only, so it takes the DataColumn defaults: DataType
                // string and DefaultValue DBNull.
                tbl.Columns.Add(s);
                columnCache.Add(s);
            }
            // Each record produces exactly one row, so three records give three rows. An empty
            // list returns the full schema with zero rows. A null list makes the foreach throw
            // NullReferenceException, and a null element throws on its first property read,
            // dataItem.Id.
            foreach (IForm1094C dataItem in dataItems)
            {
                // NewRow returns a detached row shaped like the current schema, with every column
                // at its DBNull default. The row becomes part of the table only at the Rows.Add
                // call at the end of this loop body.
                DataRow row = tbl.NewRow();
                // Unlike every other field, Id is written without a columnCache check, so the Id
                // column is mandatory. Without it, the string indexer throws ArgumentException on
                // the first record, and the caller gets no table at all.
                row["Id"] = dataItem.Id;
                // This is the first identifier pair. Only the plain name is looked up in
                // columnCache, yet both the plain column and the "_enc" column are written, so the
                // two columns must always be present together.
                if (columnCache.Contains("Other_EIN_64_"))
                {
                    // _encrypt is tested separately for each pair in each row. When it is
                    // non-null, the identifier is stored only through it, in the "_enc" column.
                    // When it is null, the identifier is stored as plain text.
                    if (this._encrypt != null)
                    {
                        // Worked trace: with _encrypt set and Other_EIN_64_ holding v, the row
                        // gets "" in Other_EIN_64_ and _encrypt(v) in Other_EIN_64__enc, so v
                        // itself never reaches the row. What a null v produces is decided by the
                        // delegate, not by this method.
                        row["Other_EIN_64_"] = string.Empty; row["Other_EIN_64__enc"] = this._encrypt(dataItem.Other_EIN_64_);
                    }
                    else
                    {
                        // Without an encryptor the two sides swap: v goes into Other_EIN_64_ and
                        // "" into Other_EIN_64__enc. The unused side receives an empty string, not
                        // DBNull, so a reader that checks for NULL finds neither column NULL and
                        // has to check which side is empty instead.
                        row["Other_EIN_64_"] = dataItem.Other_EIN_64_; row["Other_EIN_64__enc"] = string.Empty;
                    }
                }
                // The same pair rule applies to 63. The Other_EIN blocks are not in numeric order,
                // which does no harm because each block touches only its own two columns.
                if (columnCache.Contains("Other_EIN_63_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_63_"] = string.Empty; row["Other_EIN_63__enc"] = this._encrypt(dataItem.Other_EIN_63_);
                    }
                    else
                    {
                        row["Other_EIN_63_"] = dataItem.Other_EIN_63_; row["Other_EIN_63__enc"] = string.Empty;
                    }
                }
                // Pair for 62. Each Other_EIN_n_ handled here has an Other_Namen_1_ counterpart
                // written elsewhere in the row as plain text, so only the identifier half of each
                // entry can be encrypted.
                if (columnCache.Contains("Other_EIN_62_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_62_"] = string.Empty; row["Other_EIN_62__enc"] = this._encrypt(dataItem.Other_EIN_62_);
                    }
                    else
                    {
                        row["Other_EIN_62_"] = dataItem.Other_EIN_62_; row["Other_EIN_62__enc"] = string.Empty;
                    }
                }
                // Pair for 47, placed between 62 and 61. Moving any of these blocks leaves the
                // result unchanged, so new columns can be added at any position in the loop body.
                if (columnCache.Contains("Other_EIN_47_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_47_"] = string.Empty; row["Other_EIN_47__enc"] = this._encrypt(dataItem.Other_EIN_47_);
                    }
                    else
                    {
                        row["Other_EIN_47_"] = dataItem.Other_EIN_47_; row["Other_EIN_47__enc"] = string.Empty;
                    }
                }
                // Pair for 61. Its name field, Other_Name61_1_, is copied immediately below.
                if (columnCache.Contains("Other_EIN_61_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_61_"] = string.Empty; row["Other_EIN_61__enc"] = this._encrypt(dataItem.Other_EIN_61_);
                    }
                    else
                    {
                        row["Other_EIN_61_"] = dataItem.Other_EIN_61_; row["Other_EIN_61__enc"] = string.Empty;
                    }
                }
                // Name fields are copied with no null branch and no encryption. Whatever the
                // property holds is passed straight to the row indexer.
                if (columnCache.Contains("Other_Name61_1_"))
                {
                    row["Other_Name61_1_"] = dataItem.Other_Name61_1_;
                }
                // Other_Name46_1_ is written here, while its identifier Other_EIN_46_ is handled
                // much further down. The pairing by number exists only in the data, not in the
                // code path.
                if (columnCache.Contains("Other_Name46_1_"))
                {
                    row["Other_Name46_1_"] = dataItem.Other_Name46_1_;
                }
                // Pair for 60. Across the whole method there are 30 Other_EIN pairs, numbered 36
                // to 65, plus Employer_identification_number_. With every column present and
                // _encrypt set, each record therefore costs 31 encryptor calls, and three records
                // cost 93.
                if (columnCache.Contains("Other_EIN_60_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_60_"] = string.Empty; row["Other_EIN_60__enc"] = this._encrypt(dataItem.Other_EIN_60_);
                    }
                    else
                    {
                        row["Other_EIN_60_"] = dataItem.Other_EIN_60_; row["Other_EIN_60__enc"] = string.Empty;
                    }
                }
                // Pair for 59. The plain name alone decides entry to the block, and both columns
                // of the pair are then written.
                if (columnCache.Contains("Other_EIN_59_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_59_"] = string.Empty; row["Other_EIN_59__enc"] = this._encrypt(dataItem.Other_EIN_59_);
                    }
                    else
                    {
                        row["Other_EIN_59_"] = dataItem.Other_EIN_59_; row["Other_EIN_59__enc"] = string.Empty;
                    }
                }
                // Pair for 58. If the schema has Other_EIN_58__enc but not Other_EIN_58_, this
                // block is skipped entirely and the "_enc" column keeps its DBNull default.
                if (columnCache.Contains("Other_EIN_58_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_58_"] = string.Empty; row["Other_EIN_58__enc"] = this._encrypt(dataItem.Other_EIN_58_);
                    }
                    else
                    {
                        row["Other_EIN_58_"] = dataItem.Other_EIN_58_; row["Other_EIN_58__enc"] = string.Empty;
                    }
                }
                // Pair for 57. Whatever _encrypt returns is stored unchanged. Its length and
                // format are whatever the delegate produces.
                if (columnCache.Contains("Other_EIN_57_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_57_"] = string.Empty; row["Other_EIN_57__enc"] = this._encrypt(dataItem.Other_EIN_57_);
                    }
                    else
                    {
                        row["Other_EIN_57_"] = dataItem.Other_EIN_57_; row["Other_EIN_57__enc"] = string.Empty;
                    }
                }
                // Pair for 56. An exception thrown inside _encrypt propagates out of this method,
                // and the table built so far is discarded, because it is returned only after the
                // loop ends.
                if (columnCache.Contains("Other_EIN_56_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_56_"] = string.Empty; row["Other_EIN_56__enc"] = this._encrypt(dataItem.Other_EIN_56_);
                    }
                    else
                    {
                        row["Other_EIN_56_"] = dataItem.Other_EIN_56_; row["Other_EIN_56__enc"] = string.Empty;
                    }
                }
                // Pair for 55. Which side gets the value depends only on the _encrypt field, never
                // on anything in the record itself.
                if (columnCache.Contains("Other_EIN_55_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_55_"] = string.Empty; row["Other_EIN_55__enc"] = this._encrypt(dataItem.Other_EIN_55_);
                    }
                    else
                    {
                        row["Other_EIN_55_"] = dataItem.Other_EIN_55_; row["Other_EIN_55__enc"] = string.Empty;
                    }
                }
                // Pair for 54. The empty string written to the unused side is a real value, so it
                // replaces the DBNull default that NewRow placed in that cell.
                if (columnCache.Contains("Other_EIN_54_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_54_"] = string.Empty; row["Other_EIN_54__enc"] = this._encrypt(dataItem.Other_EIN_54_);
                    }
                    else
                    {
                        row["Other_EIN_54_"] = dataItem.Other_EIN_54_; row["Other_EIN_54__enc"] = string.Empty;
                    }
                }
                // Pair for 53. Whether _encrypt is set has no bearing on which columns are
                // written: both columns of the pair are written either way, so the schema needs
                // both even when encryption is off.
                if (columnCache.Contains("Other_EIN_53_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_53_"] = string.Empty; row["Other_EIN_53__enc"] = this._encrypt(dataItem.Other_EIN_53_);
                    }
                    else
                    {
                        row["Other_EIN_53_"] = dataItem.Other_EIN_53_; row["Other_EIN_53__enc"] = string.Empty;
                    }
                }
                // Pair for 51. The pair for 52 is handled much later, after the first run of name
                // fields.
                if (columnCache.Contains("Other_EIN_51_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_51_"] = string.Empty; row["Other_EIN_51__enc"] = this._encrypt(dataItem.Other_EIN_51_);
                    }
                    else
                    {
                        row["Other_EIN_51_"] = dataItem.Other_EIN_51_; row["Other_EIN_51__enc"] = string.Empty;
                    }
                }
                // Pair for 50. Within one row, at most one side of the pair receives the record's
                // value, and the other side gets "".
                if (columnCache.Contains("Other_EIN_50_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_50_"] = string.Empty; row["Other_EIN_50__enc"] = this._encrypt(dataItem.Other_EIN_50_);
                    }
                    else
                    {
                        row["Other_EIN_50_"] = dataItem.Other_EIN_50_; row["Other_EIN_50__enc"] = string.Empty;
                    }
                }
                // Pair for 49. The identifier is passed to _encrypt exactly as the record holds
                // it, with no trimming or reformatting beforehand.
                if (columnCache.Contains("Other_EIN_49_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_49_"] = string.Empty; row["Other_EIN_49__enc"] = this._encrypt(dataItem.Other_EIN_49_);
                    }
                    else
                    {
                        row["Other_EIN_49_"] = dataItem.Other_EIN_49_; row["Other_EIN_49__enc"] = string.Empty;
                    }
                }
                // Pair for 48, following the same two-column pattern as the pairs above.
                if (columnCache.Contains("Other_EIN_48_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_48_"] = string.Empty; row["Other_EIN_48__enc"] = this._encrypt(dataItem.Other_EIN_48_);
                    }
                    else
                    {
                        row["Other_EIN_48_"] = dataItem.Other_EIN_48_; row["Other_EIN_48__enc"] = string.Empty;
                    }
                }
                // Pair for 46. Its name column was written earlier in this same row.
                if (columnCache.Contains("Other_EIN_46_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_46_"] = string.Empty; row["Other_EIN_46__enc"] = this._encrypt(dataItem.Other_EIN_46_);
                    }
                    else
                    {
                        row["Other_EIN_46_"] = dataItem.Other_EIN_46_; row["Other_EIN_46__enc"] = string.Empty;
                    }
                }
                // Pair for 45. Like every pair, it reads exactly one property of the record and
                // writes exactly two columns.
                if (columnCache.Contains("Other_EIN_45_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_45_"] = string.Empty; row["Other_EIN_45__enc"] = this._encrypt(dataItem.Other_EIN_45_);
                    }
                    else
                    {
                        row["Other_EIN_45_"] = dataItem.Other_EIN_45_; row["Other_EIN_45__enc"] = string.Empty;
                    }
                }
                if (columnCache.Contains("Other_EIN_44_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_44_"] = string.Empty; row["Other_EIN_44__enc"] = this._encrypt(dataItem.Other_EIN_44_);
                    }
                    else
                    {
                        row["Other_EIN_44_"] = dataItem.Other_EIN_44_; row["Other_EIN_44__enc"] = string.Empty;
                    }
                }
                // Pair for 43. The pair for 42 does not come next; it appears later, among the
                // name blocks.
                if (columnCache.Contains("Other_EIN_43_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_43_"] = string.Empty; row["Other_EIN_43__enc"] = this._encrypt(dataItem.Other_EIN_43_);
                    }
                    else
                    {
                        row["Other_EIN_43_"] = dataItem.Other_EIN_43_; row["Other_EIN_43__enc"] = string.Empty;
                    }
                }
                // Pair for 41. This continues the descending run that ends at 37.
                if (columnCache.Contains("Other_EIN_41_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_41_"] = string.Empty; row["Other_EIN_41__enc"] = this._encrypt(dataItem.Other_EIN_41_);
                    }
                    else
                    {
                        row["Other_EIN_41_"] = dataItem.Other_EIN_41_; row["Other_EIN_41__enc"] = string.Empty;
                    }
                }
                if (columnCache.Contains("Other_EIN_40_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_40_"] = string.Empty; row["Other_EIN_40__enc"] = this._encrypt(dataItem.Other_EIN_40_);
                    }
                    else
                    {
                        row["Other_EIN_40_"] = dataItem.Other_EIN_40_; row["Other_EIN_40__enc"] = string.Empty;
                    }
                }
                // Pair for 39. The rule is unchanged: the plain name gates the block, and the
                // "_enc" column must exist alongside it.
                if (columnCache.Contains("Other_EIN_39_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_39_"] = string.Empty; row["Other_EIN_39__enc"] = this._encrypt(dataItem.Other_EIN_39_);
                    }
                    else
                    {
                        row["Other_EIN_39_"] = dataItem.Other_EIN_39_; row["Other_EIN_39__enc"] = string.Empty;
                    }
                }
                if (columnCache.Contains("Other_EIN_38_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_38_"] = string.Empty; row["Other_EIN_38__enc"] = this._encrypt(dataItem.Other_EIN_38_);
                    }
                    else
                    {
                        row["Other_EIN_38_"] = dataItem.Other_EIN_38_; row["Other_EIN_38__enc"] = string.Empty;
                    }
                }
                // Pair for 37, the last in this run of identifiers. The name blocks that follow
                // cover numbers 65 down to 36, in mixed order.
                if (columnCache.Contains("Other_EIN_37_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_37_"] = string.Empty; row["Other_EIN_37__enc"] = this._encrypt(dataItem.Other_EIN_37_);
                    }
                    else
                    {
                        row["Other_EIN_37_"] = dataItem.Other_EIN_37_; row["Other_EIN_37__enc"] = string.Empty;
                    }
                }
                // Start of the name run. Each name is a plain-text copy gated only by columnCache,
                // so a schema without a given name column drops that name silently.
                if (columnCache.Contains("Other_Name65_1_"))
                {
                    row["Other_Name65_1_"] = dataItem.Other_Name65_1_;
                }
                if (columnCache.Contains("Other_Name64_1_"))
                {
                    row["Other_Name64_1_"] = dataItem.Other_Name64_1_;
                }
                if (columnCache.Contains("Other_Name63_1_"))
                {
                    row["Other_Name63_1_"] = dataItem.Other_Name63_1_;
                }
                if (columnCache.Contains("Other_Name62_1_"))
                {
                    row["Other_Name62_1_"] = dataItem.Other_Name62_1_;
                }
                if (columnCache.Contains("Other_Name60_1_"))
                {
                    row["Other_Name60_1_"] = dataItem.Other_Name60_1_;
                }
                if (columnCache.Contains("Other_Name59_1_"))
                {
                    row["Other_Name59_1_"] = dataItem.Other_Name59_1_;
                }
                // Other_Name44_1_ sits between 59 and 58. The order within this run has no effect
                // on the result.
                if (columnCache.Contains("Other_Name44_1_"))
                {
                    row["Other_Name44_1_"] = dataItem.Other_Name44_1_;
                }
                if (columnCache.Contains("Other_Name58_1_"))
                {
                    row["Other_Name58_1_"] = dataItem.Other_Name58_1_;
                }
                if (columnCache.Contains("Other_Name57_1_"))
                {
                    row["Other_Name57_1_"] = dataItem.Other_Name57_1_;
                }
                if (columnCache.Contains("Other_Name56_1_"))
                {
                    row["Other_Name56_1_"] = dataItem.Other_Name56_1_;
                }
                // 55 is skipped at this point in the run. Other_Name55_1_ is copied further down,
                // between 41 and 40.
                if (columnCache.Contains("Other_Name54_1_"))
                {
                    row["Other_Name54_1_"] = dataItem.Other_Name54_1_;
                }
                if (columnCache.Contains("Other_Name53_1_"))
                {
                    row["Other_Name53_1_"] = dataItem.Other_Name53_1_;
                }
                if (columnCache.Contains("Other_Name51_1_"))
                {
                    row["Other_Name51_1_"] = dataItem.Other_Name51_1_;
                }
                if (columnCache.Contains("Other_Name50_1_"))
                {
                    row["Other_Name50_1_"] = dataItem.Other_Name50_1_;
                }
                if (columnCache.Contains("Other_Name49_1_"))
                {
                    row["Other_Name49_1_"] = dataItem.Other_Name49_1_;
                }
                if (columnCache.Contains("Other_Name48_1_"))
                {
                    row["Other_Name48_1_"] = dataItem.Other_Name48_1_;
                }
                if (columnCache.Contains("Other_Name47_1_"))
                {
                    row["Other_Name47_1_"] = dataItem.Other_Name47_1_;
                }
                if (columnCache.Contains("Other_Name45_1_"))
                {
                    row["Other_Name45_1_"] = dataItem.Other_Name45_1_;
                }
                if (columnCache.Contains("Other_Name43_1_"))
                {
                    row["Other_Name43_1_"] = dataItem.Other_Name43_1_;
                }
                // Pair for 42, placed among the name blocks. The same two-column rule applies, so
                // Other_EIN_42__enc must exist whenever Other_EIN_42_ does.
                if (columnCache.Contains("Other_EIN_42_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_42_"] = string.Empty; row["Other_EIN_42__enc"] = this._encrypt(dataItem.Other_EIN_42_);
                    }
                    else
                    {
                        row["Other_EIN_42_"] = dataItem.Other_EIN_42_; row["Other_EIN_42__enc"] = string.Empty;
                    }
                }
                if (columnCache.Contains("Other_Name42_1_"))
                {
                    row["Other_Name42_1_"] = dataItem.Other_Name42_1_;
                }
                if (columnCache.Contains("Other_Name41_1_"))
                {
                    row["Other_Name41_1_"] = dataItem.Other_Name41_1_;
                }
                // Other_Name55_1_ appears here, out of sequence, which is harmless for the same
                // reason as the other reordered blocks.
                if (columnCache.Contains("Other_Name55_1_"))
                {
                    row["Other_Name55_1_"] = dataItem.Other_Name55_1_;
                }
                if (columnCache.Contains("Other_Name40_1_"))
                {
                    row["Other_Name40_1_"] = dataItem.Other_Name40_1_;
                }
                if (columnCache.Contains("Other_Name39_1_"))
                {
                    row["Other_Name39_1_"] = dataItem.Other_Name39_1_;
                }
                if (columnCache.Contains("Other_Name38_1_"))
                {
                    row["Other_Name38_1_"] = dataItem.Other_Name38_1_;
                }
                // Pair for 52, with its name block directly after it.
                if (columnCache.Contains("Other_EIN_52_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_52_"] = string.Empty; row["Other_EIN_52__enc"] = this._encrypt(dataItem.Other_EIN_52_);
                    }
                    else
                    {
                        row["Other_EIN_52_"] = dataItem.Other_EIN_52_; row["Other_EIN_52__enc"] = string.Empty;
                    }
                }
                if (columnCache.Contains("Other_Name52_1_"))
                {
                    row["Other_Name52_1_"] = dataItem.Other_Name52_1_;
                }
                if (columnCache.Contains("Other_Name37_1_"))
                {
                    row["Other_Name37_1_"] = dataItem.Other_Name37_1_;
                }
                // Pair for 36, the lowest number handled, followed by its name.
                if (columnCache.Contains("Other_EIN_36_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_36_"] = string.Empty; row["Other_EIN_36__enc"] = this._encrypt(dataItem.Other_EIN_36_);
                    }
                    else
                    {
                        row["Other_EIN_36_"] = dataItem.Other_EIN_36_; row["Other_EIN_36__enc"] = string.Empty;
                    }
                }
                if (columnCache.Contains("Other_Name36_1_"))
                {
                    row["Other_Name36_1_"] = dataItem.Other_Name36_1_;
                }
                // Pair for 65, the highest number and the last Other_EIN pair. After this,
                // Employer_identification_number_ is the only field routed through _encrypt.
                if (columnCache.Contains("Other_EIN_65_"))
                {
                    if (this._encrypt != null)
                    {
                        row["Other_EIN_65_"] = string.Empty; row["Other_EIN_65__enc"] = this._encrypt(dataItem.Other_EIN_65_);
                    }
                    else
                    {
                        row["Other_EIN_65_"] = dataItem.Other_EIN_65_; row["Other_EIN_65__enc"] = string.Empty;
                    }
                }
                // Start of the blocks that compare the property with null. A null becomes
                // DBNull.Value, the value ADO.NET uses to represent a database NULL in a row.
                if (columnCache.Contains("Dec_Total_Employee_Cnt_"))
                {
                    if (dataItem.Dec_Total_Employee_Cnt_ != null)
                    {
                        // A non-null value is written as is, with no range or sign check. A count
                        // of 250, for example, lands in the column as 250.
                        row["Dec_Total_Employee_Cnt_"] = dataItem.Dec_Total_Employee_Cnt_;
                    }
                    else
                    {
                        // For example, a record whose December total is null leaves DBNull in
                        // Dec_Total_Employee_Cnt_ for that row only. Other rows still receive
                        // their own values.
                        row["Dec_Total_Employee_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Nov_Total_Employee_Cnt_"))
                {
                    if (dataItem.Nov_Total_Employee_Cnt_ != null)
                    {
                        row["Nov_Total_Employee_Cnt_"] = dataItem.Nov_Total_Employee_Cnt_;
                    }
                    else
                    {
                        row["Nov_Total_Employee_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Oct_Total_Employee_Cnt_"))
                {
                    if (dataItem.Oct_Total_Employee_Cnt_ != null)
                    {
                        row["Oct_Total_Employee_Cnt_"] = dataItem.Oct_Total_Employee_Cnt_;
                    }
                    else
                    {
                        row["Oct_Total_Employee_Cnt_"] = DBNull.Value;
                    }
                }
                // September uses the "Sept_" prefix in this group, and the check string must match
                // that spelling.
                if (columnCache.Contains("Sept_Total_Employee_Cnt_"))
                {
                    if (dataItem.Sept_Total_Employee_Cnt_ != null)
                    {
                        row["Sept_Total_Employee_Cnt_"] = dataItem.Sept_Total_Employee_Cnt_;
                    }
                    else
                    {
                        row["Sept_Total_Employee_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Aug_Total_Employee_Cnt_"))
                {
                    if (dataItem.Aug_Total_Employee_Cnt_ != null)
                    {
                        row["Aug_Total_Employee_Cnt_"] = dataItem.Aug_Total_Employee_Cnt_;
                    }
                    else
                    {
                        row["Aug_Total_Employee_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Jul_Total_Employee_Cnt_"))
                {
                    if (dataItem.Jul_Total_Employee_Cnt_ != null)
                    {
                        row["Jul_Total_Employee_Cnt_"] = dataItem.Jul_Total_Employee_Cnt_;
                    }
                    else
                    {
                        row["Jul_Total_Employee_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Jun_Total_Employee_Cnt_"))
                {
                    if (dataItem.Jun_Total_Employee_Cnt_ != null)
                    {
                        row["Jun_Total_Employee_Cnt_"] = dataItem.Jun_Total_Employee_Cnt_;
                    }
                    else
                    {
                        row["Jun_Total_Employee_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("May_Total_Employee_Cnt_"))
                {
                    if (dataItem.May_Total_Employee_Cnt_ != null)
                    {
                        row["May_Total_Employee_Cnt_"] = dataItem.May_Total_Employee_Cnt_;
                    }
                    else
                    {
                        row["May_Total_Employee_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Apr_Total_Employee_Cnt_"))
                {
                    if (dataItem.Apr_Total_Employee_Cnt_ != null)
                    {
                        row["Apr_Total_Employee_Cnt_"] = dataItem.Apr_Total_Employee_Cnt_;
                    }
                    else
                    {
                        row["Apr_Total_Employee_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Mar_Total_Employee_Cnt_"))
                {
                    if (dataItem.Mar_Total_Employee_Cnt_ != null)
                    {
                        row["Mar_Total_Employee_Cnt_"] = dataItem.Mar_Total_Employee_Cnt_;
                    }
                    else
                    {
                        row["Mar_Total_Employee_Cnt_"] = DBNull.Value;
                    }
                }
                // Jan comes straight after Mar here. The February total is written further down,
                // next to the twelve-month fields, so all twelve months are still covered.
                if (columnCache.Contains("Jan_Total_Employee_Cnt_"))
                {
                    if (dataItem.Jan_Total_Employee_Cnt_ != null)
                    {
                        row["Jan_Total_Employee_Cnt_"] = dataItem.Jan_Total_Employee_Cnt_;
                    }
                    else
                    {
                        row["Jan_Total_Employee_Cnt_"] = DBNull.Value;
                    }
                }
                // The FTE count blocks run from Dec back to Jan, with Feb in sequence this time.
                // Each uses the same null-to-DBNull rule.
                if (columnCache.Contains("Dec_ALE_Member_FTE_Cnt_"))
                {
                    if (dataItem.Dec_ALE_Member_FTE_Cnt_ != null)
                    {
                        row["Dec_ALE_Member_FTE_Cnt_"] = dataItem.Dec_ALE_Member_FTE_Cnt_;
                    }
                    else
                    {
                        row["Dec_ALE_Member_FTE_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Nov_ALE_Member_FTE_Cnt_"))
                {
                    if (dataItem.Nov_ALE_Member_FTE_Cnt_ != null)
                    {
                        row["Nov_ALE_Member_FTE_Cnt_"] = dataItem.Nov_ALE_Member_FTE_Cnt_;
                    }
                    else
                    {
                        row["Nov_ALE_Member_FTE_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Oct_ALE_Member_FTE_Cnt_"))
                {
                    if (dataItem.Oct_ALE_Member_FTE_Cnt_ != null)
                    {
                        row["Oct_ALE_Member_FTE_Cnt_"] = dataItem.Oct_ALE_Member_FTE_Cnt_;
                    }
                    else
                    {
                        row["Oct_ALE_Member_FTE_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Sept_ALE_Member_FTE_Cnt_"))
                {
                    if (dataItem.Sept_ALE_Member_FTE_Cnt_ != null)
                    {
                        row["Sept_ALE_Member_FTE_Cnt_"] = dataItem.Sept_ALE_Member_FTE_Cnt_;
                    }
                    else
                    {
                        row["Sept_ALE_Member_FTE_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Aug_ALE_Member_FTE_Cnt_"))
                {
                    if (dataItem.Aug_ALE_Member_FTE_Cnt_ != null)
                    {
                        row["Aug_ALE_Member_FTE_Cnt_"] = dataItem.Aug_ALE_Member_FTE_Cnt_;
                    }
                    else
                    {
                        row["Aug_ALE_Member_FTE_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Jul_ALE_Member_FTE_Cnt_"))
                {
                    if (dataItem.Jul_ALE_Member_FTE_Cnt_ != null)
                    {
                        row["Jul_ALE_Member_FTE_Cnt_"] = dataItem.Jul_ALE_Member_FTE_Cnt_;
                    }
                    else
                    {
                        row["Jul_ALE_Member_FTE_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Jun_ALE_Member_FTE_Cnt_"))
                {
                    if (dataItem.Jun_ALE_Member_FTE_Cnt_ != null)
                    {
                        row["Jun_ALE_Member_FTE_Cnt_"] = dataItem.Jun_ALE_Member_FTE_Cnt_;
                    }
                    else
                    {
                        row["Jun_ALE_Member_FTE_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("May_ALE_Member_FTE_Cnt_"))
                {
                    if (dataItem.May_ALE_Member_FTE_Cnt_ != null)
                    {
                        row["May_ALE_Member_FTE_Cnt_"] = dataItem.May_ALE_Member_FTE_Cnt_;
                    }
                    else
                    {
                        row["May_ALE_Member_FTE_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Apr_ALE_Member_FTE_Cnt_"))
                {
                    if (dataItem.Apr_ALE_Member_FTE_Cnt_ != null)
                    {
                        row["Apr_ALE_Member_FTE_Cnt_"] = dataItem.Apr_ALE_Member_FTE_Cnt_;
                    }
                    else
                    {
                        row["Apr_ALE_Member_FTE_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Mar_ALE_Member_FTE_Cnt_"))
                {
                    if (dataItem.Mar_ALE_Member_FTE_Cnt_ != null)
                    {
                        row["Mar_ALE_Member_FTE_Cnt_"] = dataItem.Mar_ALE_Member_FTE_Cnt_;
                    }
                    else
                    {
                        row["Mar_ALE_Member_FTE_Cnt_"] = DBNull.Value;
                    }
                }
                // Feb_ALE_Member_FTE_Cnt_ sits in its natural place, unlike the February total
                // count above.
                if (columnCache.Contains("Feb_ALE_Member_FTE_Cnt_"))
                {
                    if (dataItem.Feb_ALE_Member_FTE_Cnt_ != null)
                    {
                        row["Feb_ALE_Member_FTE_Cnt_"] = dataItem.Feb_ALE_Member_FTE_Cnt_;
                    }
                    else
                    {
                        row["Feb_ALE_Member_FTE_Cnt_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Jan_ALE_Member_FTE_Cnt_"))
                {
                    if (dataItem.Jan_ALE_Member_FTE_Cnt_ != null)
                    {
                        row["Jan_ALE_Member_FTE_Cnt_"] = dataItem.Jan_ALE_Member_FTE_Cnt_;
                    }
                    else
                    {
                        row["Jan_ALE_Member_FTE_Cnt_"] = DBNull.Value;
                    }
                }
                // The twelve-month FTE value has its own column and is copied from its own
                // property. This method does not derive it from the monthly counts.
                if (columnCache.Contains("_12Months_ALE_Member_FTE_Cnt_"))
                {
                    if (dataItem._12Months_ALE_Member_FTE_Cnt_ != null)
                    {
                        row["_12Months_ALE_Member_FTE_Cnt_"] = dataItem._12Months_ALE_Member_FTE_Cnt_;
                    }
                    else
                    {
                        row["_12Months_ALE_Member_FTE_Cnt_"] = DBNull.Value;
                    }
                }
                // The aggregated group indicator blocks follow the same null rule. Their months
                // run Dec, Nov, Oct, Sept, Aug, then jump to May.
                if (columnCache.Contains("Dec_Aggregated_Group_Ind_"))
                {
                    if (dataItem.Dec_Aggregated_Group_Ind_ != null)
                    {
                        row["Dec_Aggregated_Group_Ind_"] = dataItem.Dec_Aggregated_Group_Ind_;
                    }
                    else
                    {
                        row["Dec_Aggregated_Group_Ind_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Nov_Aggregated_Group_Ind_"))
                {
                    if (dataItem.Nov_Aggregated_Group_Ind_ != null)
                    {
                        row["Nov_Aggregated_Group_Ind_"] = dataItem.Nov_Aggregated_Group_Ind_;
                    }
                    else
                    {
                        row["Nov_Aggregated_Group_Ind_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Oct_Aggregated_Group_Ind_"))
                {
                    if (dataItem.Oct_Aggregated_Group_Ind_ != null)
                    {
                        row["Oct_Aggregated_Group_Ind_"] = dataItem.Oct_Aggregated_Group_Ind_;
                    }
                    else
                    {
                        row["Oct_Aggregated_Group_Ind_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Sept_Aggregated_Group_Ind_"))
                {
                    if (dataItem.Sept_Aggregated_Group_Ind_ != null)
                    {
                        row["Sept_Aggregated_Group_Ind_"] = dataItem.Sept_Aggregated_Group_Ind_;
                    }
                    else
                    {
                        row["Sept_Aggregated_Group_Ind_"] = DBNull.Value;
                    }
                }
                // This check uses "Aug_Aggregated_Group_Ind_1", which ends in 1 rather than an
                // underscore. A schema column named "Aug_Aggregated_Group_Ind_" would not match,
                // and August would not be written.
                if (columnCache.Contains("Aug_Aggregated_Group_Ind_1"))
                {
                    if (dataItem.Aug_Aggregated_Group_Ind_1 != null)
                    {
                        row["Aug_Aggregated_Group_Ind_1"] = dataItem.Aug_Aggregated_Group_Ind_1;
                    }
                    else
                    {
                        row["Aug_Aggregated_Group_Ind_1"] = DBNull.Value;
                    }
                }
                // After August the order jumps to May. July and June come after January, so every
                // month is covered, but not in sequence.
                if (columnCache.Contains("May_Aggregated_Group_Ind_"))
                {
                    if (dataItem.May_Aggregated_Group_Ind_ != null)
                    {
                        row["May_Aggregated_Group_Ind_"] = dataItem.May_Aggregated_Group_Ind_;
                    }
                    else
                    {
                        row["May_Aggregated_Group_Ind_"] = DBNull.Value;
                    }
                }
                // April also uses the trailing-1 spelling, both in the check and in the property
                // read.
                if (columnCache.Contains("Apr_Aggregated_Group_Ind_1"))
                {
                    if (dataItem.Apr_Aggregated_Group_Ind_1 != null)
                    {
                        row["Apr_Aggregated_Group_Ind_1"] = dataItem.Apr_Aggregated_Group_Ind_1;
                    }
                    else
                    {
                        row["Apr_Aggregated_Group_Ind_1"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Mar_Aggregated_Group_Ind_"))
                {
                    if (dataItem.Mar_Aggregated_Group_Ind_ != null)
                    {
                        row["Mar_Aggregated_Group_Ind_"] = dataItem.Mar_Aggregated_Group_Ind_;
                    }
                    else
                    {
                        row["Mar_Aggregated_Group_Ind_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Feb_Aggregated_Group_Ind_"))
                {
                    if (dataItem.Feb_Aggregated_Group_Ind_ != null)
                    {
                        row["Feb_Aggregated_Group_Ind_"] = dataItem.Feb_Aggregated_Group_Ind_;
                    }
                    else
                    {
                        row["Feb_Aggregated_Group_Ind_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Jan_Aggregated_Group_Ind_"))
                {
                    if (dataItem.Jan_Aggregated_Group_Ind_ != null)
                    {
                        row["Jan_Aggregated_Group_Ind_"] = dataItem.Jan_Aggregated_Group_Ind_;
                    }
                    else
                    {
                        row["Jan_Aggregated_Group_Ind_"] = DBNull.Value;
                    }
                }
                // July and June indicators close this group's monthly blocks.
                if (columnCache.Contains("Jul_Aggregated_Group_Ind_"))
                {
                    if (dataItem.Jul_Aggregated_Group_Ind_ != null)
                    {
                        row["Jul_Aggregated_Group_Ind_"] = dataItem.Jul_Aggregated_Group_Ind_;
                    }
                    else
                    {
                        row["Jul_Aggregated_Group_Ind_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Jun_Aggregated_Group_Ind_"))
                {
                    if (dataItem.Jun_Aggregated_Group_Ind_ != null)
                    {
                        row["Jun_Aggregated_Group_Ind_"] = dataItem.Jun_Aggregated_Group_Ind_;
                    }
                    else
                    {
                        row["Jun_Aggregated_Group_Ind_"] = DBNull.Value;
                    }
                }
                // The February total employee count is handled here rather than with the other
                // monthly totals. Its null rule is the same as theirs.
                if (columnCache.Contains("Feb_Total_Employee_Cnt_"))
                {
                    if (dataItem.Feb_Total_Employee_Cnt_ != null)
                    {
                        row["Feb_Total_Employee_Cnt_"] = dataItem.Feb_Total_Employee_Cnt_;
                    }
                    else
                    {
                        row["Feb_Total_Employee_Cnt_"] = DBNull.Value;
                    }
                }
                // The twelve-month aggregated indicator is copied with the null rule,
                // independently of the monthly indicators.
                if (columnCache.Contains("_12Months_Aggregated_Group_Ind_"))
                {
                    if (dataItem._12Months_Aggregated_Group_Ind_ != null)
                    {
                        row["_12Months_Aggregated_Group_Ind_"] = dataItem._12Months_Aggregated_Group_Ind_;
                    }
                    else
                    {
                        row["_12Months_Aggregated_Group_Ind_"] = DBNull.Value;
                    }
                }
                // The twelve-month total employee count comes from its own property and is not
                // summed from the monthly values.
                if (columnCache.Contains("_12Months_Total_Employee_Cnt_"))
                {
                    if (dataItem._12Months_Total_Employee_Cnt_ != null)
                    {
                        row["_12Months_Total_Employee_Cnt_"] = dataItem._12Months_Total_Employee_Cnt_;
                    }
                    else
                    {
                        row["_12Months_Total_Employee_Cnt_"] = DBNull.Value;
                    }
                }
                // _98_Offer_Method_ and Qualifying_Offer_Method_ both follow the null-to-DBNull
                // rule.
                if (columnCache.Contains("_98_Offer_Method_"))
                {
                    if (dataItem._98_Offer_Method_ != null)
                    {
                        row["_98_Offer_Method_"] = dataItem._98_Offer_Method_;
                    }
                    else
                    {
                        row["_98_Offer_Method_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Qualifying_Offer_Method_"))
                {
                    if (dataItem.Qualifying_Offer_Method_ != null)
                    {
                        row["Qualifying_Offer_Method_"] = dataItem.Qualifying_Offer_Method_;
                    }
                    else
                    {
                        row["Qualifying_Offer_Method_"] = DBNull.Value;
                    }
                }
                // Total_forms_on_behalf_ is written without a null branch, unlike the indicator
                // fields around it, so its value goes directly to the indexer.
                if (columnCache.Contains("Total_forms_on_behalf_"))
                {
                    row["Total_forms_on_behalf_"] = dataItem.Total_forms_on_behalf_;
                }
                // Authoritative_ goes back to the null-to-DBNull path.
                if (columnCache.Contains("Authoritative_"))
                {
                    if (dataItem.Authoritative_ != null)
                    {
                        row["Authoritative_"] = dataItem.Authoritative_;
                    }
                    else
                    {
                        row["Authoritative_"] = DBNull.Value;
                    }
                }
                // Number_forms_transmittal_ is copied directly, like Total_forms_on_behalf_.
                if (columnCache.Contains("Number_forms_transmittal_"))
                {
                    row["Number_forms_transmittal_"] = dataItem.Number_forms_transmittal_;
                }
                // Start of the designated-entity contact and address fields. All are plain-text
                // copies gated only by columnCache.
                if (columnCache.Contains("Designated_Contact_phone_"))
                {
                    row["Designated_Contact_phone_"] = dataItem.Designated_Contact_phone_;
                }
                if (columnCache.Contains("Govt_Entity_Sufix_"))
                {
                    row["Govt_Entity_Sufix_"] = dataItem.Govt_Entity_Sufix_;
                }
                if (columnCache.Contains("Govt_Entity_Last_name_"))
                {
                    row["Govt_Entity_Last_name_"] = dataItem.Govt_Entity_Last_name_;
                }
                if (columnCache.Contains("Govt_Entity_Middle_name_"))
                {
                    row["Govt_Entity_Middle_name_"] = dataItem.Govt_Entity_Middle_name_;
                }
                if (columnCache.Contains("Govt_Entity_First_name_"))
                {
                    row["Govt_Entity_First_name_"] = dataItem.Govt_Entity_First_name_;
                }
                if (columnCache.Contains("Designated_Govt_Entity_Country_code_"))
                {
                    row["Designated_Govt_Entity_Country_code_"] = dataItem.Designated_Govt_Entity_Country_code_;
                }
                // ZIP_code_ is copied as is, with no format check.
                if (columnCache.Contains("ZIP_code_"))
                {
                    row["ZIP_code_"] = dataItem.ZIP_code_;
                }
                if (columnCache.Contains("Designated_Govt_Entity_State_Province_"))
                {
                    row["Designated_Govt_Entity_State_Province_"] = dataItem.Designated_Govt_Entity_State_Province_;
                }
                if (columnCache.Contains("Designated_Govt_Entity_City_Town_"))
                {
                    row["Designated_Govt_Entity_City_Town_"] = dataItem.Designated_Govt_Entity_City_Town_;
                }
                if (columnCache.Contains("Designated_Address_"))
                {
                    row["Designated_Address_"] = dataItem.Designated_Address_;
                }
                // Designated_EIN_ is copied as plain text. Unlike Employer_identification_number_
                // and the Other_EIN pairs, it has no "_enc" companion and is never passed to
                // _encrypt.
                if (columnCache.Contains("Designated_EIN_"))
                {
                    row["Designated_EIN_"] = dataItem.Designated_EIN_;
                }
                if (columnCache.Contains("Designated_Name_"))
                {
                    row["Designated_Name_"] = dataItem.Designated_Name_;
                }
                // Next come the ALE contact and address fields, each a plain copy gated by
                // columnCache.
                if (columnCache.Contains("Contact_telephone_number_"))
                {
                    row["Contact_telephone_number_"] = dataItem.Contact_telephone_number_;
                }
                if (columnCache.Contains("ALE_Country_"))
                {
                    row["ALE_Country_"] = dataItem.ALE_Country_;
                }
                if (columnCache.Contains("ALE_zipcode_"))
                {
                    row["ALE_zipcode_"] = dataItem.ALE_zipcode_;
                }
                if (columnCache.Contains("State_province_"))
                {
                    row["State_province_"] = dataItem.State_province_;
                }
                if (columnCache.Contains("ALE_City_"))
                {
                    row["ALE_City_"] = dataItem.ALE_City_;
                }
                if (columnCache.Contains("ALE_Address_"))
                {
                    row["ALE_Address_"] = dataItem.ALE_Address_;
                }
                // This is the only encrypted field outside the Other_EIN run. The same rule
                // applies: Employer_identification_number__enc must exist alongside it. The double
                // underscore comes from appending "_enc" to a name that already ends in one.
                if (columnCache.Contains("Employer_identification_number_"))
                {
                    if (this._encrypt != null)
                    {
                        // With _encrypt set, the employer number is kept only in encrypted form,
                        // and Employer_identification_number_ is left as "".
                        row["Employer_identification_number_"] = string.Empty; row["Employer_identification_number__enc"] = this._encrypt(dataItem.Employer_identification_number_);
                    }
                    else
                    {
                        // Without an encryptor, the employer number stays in plain text and its
                        // "_enc" column gets "".
                        row["Employer_identification_number_"] = dataItem.Employer_identification_number_; row["Employer_identification_number__enc"] = string.Empty;
                    }
                }
                // ALE_Name_, ALE_Email_ and ALE_Phone_Number_ are plain copies with no null
                // branch.
                if (columnCache.Contains("ALE_Name_"))
                {
                    row["ALE_Name_"] = dataItem.ALE_Name_;
                }
                if (columnCache.Contains("ALE_Email_"))
                {
                    row["ALE_Email_"] = dataItem.ALE_Email_;
                }
                if (columnCache.Contains("ALE_Phone_Number_"))
                {
                    row["ALE_Phone_Number_"] = dataItem.ALE_Phone_Number_;
                }
                // Corrected_ takes the null-to-DBNull path.
                if (columnCache.Contains("Corrected_"))
                {
                    if (dataItem.Corrected_ != null)
                    {
                        row["Corrected_"] = dataItem.Corrected_;
                    }
                    else
                    {
                        row["Corrected_"] = DBNull.Value;
                    }
                }
                // ALE_Address_2 is a plain copy. Its check string ends in 2, not an underscore.
                if (columnCache.Contains("ALE_Address_2"))
                {
                    row["ALE_Address_2"] = dataItem.ALE_Address_2;
                }
                // The MEC offer blocks come in Yes/No pairs, one pair per month, and each side is
                // written on its own. Nothing here enforces that only one side of a pair is set.
                // This group spells June as "June_", whereas the aggregated group blocks use
                // "Jun_".
                if (columnCache.Contains("June_MEC_Offer_Yes_"))
                {
                    if (dataItem.June_MEC_Offer_Yes_ != null)
                    {
                        row["June_MEC_Offer_Yes_"] = dataItem.June_MEC_Offer_Yes_;
                    }
                    else
                    {
                        row["June_MEC_Offer_Yes_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("June_MEC_Offer_No_"))
                {
                    if (dataItem.June_MEC_Offer_No_ != null)
                    {
                        row["June_MEC_Offer_No_"] = dataItem.June_MEC_Offer_No_;
                    }
                    else
                    {
                        row["June_MEC_Offer_No_"] = DBNull.Value;
                    }
                }
                // May lists No before Yes. The order within a pair has no effect on the result.
                if (columnCache.Contains("May_MEC_Offer_No_"))
                {
                    if (dataItem.May_MEC_Offer_No_ != null)
                    {
                        row["May_MEC_Offer_No_"] = dataItem.May_MEC_Offer_No_;
                    }
                    else
                    {
                        row["May_MEC_Offer_No_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("May_MEC_Offer_Yes_"))
                {
                    if (dataItem.May_MEC_Offer_Yes_ != null)
                    {
                        row["May_MEC_Offer_Yes_"] = dataItem.May_MEC_Offer_Yes_;
                    }
                    else
                    {
                        row["May_MEC_Offer_Yes_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Apr_MEC_Offer_No_"))
                {
                    if (dataItem.Apr_MEC_Offer_No_ != null)
                    {
                        row["Apr_MEC_Offer_No_"] = dataItem.Apr_MEC_Offer_No_;
                    }
                    else
                    {
                        row["Apr_MEC_Offer_No_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Apr_MEC_Offer_Yes_"))
                {
                    if (dataItem.Apr_MEC_Offer_Yes_ != null)
                    {
                        row["Apr_MEC_Offer_Yes_"] = dataItem.Apr_MEC_Offer_Yes_;
                    }
                    else
                    {
                        row["Apr_MEC_Offer_Yes_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Mar_MEC_Offer_No_"))
                {
                    if (dataItem.Mar_MEC_Offer_No_ != null)
                    {
                        row["Mar_MEC_Offer_No_"] = dataItem.Mar_MEC_Offer_No_;
                    }
                    else
                    {
                        row["Mar_MEC_Offer_No_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Mar_MEC_Offer_Yes_"))
                {
                    if (dataItem.Mar_MEC_Offer_Yes_ != null)
                    {
                        row["Mar_MEC_Offer_Yes_"] = dataItem.Mar_MEC_Offer_Yes_;
                    }
                    else
                    {
                        row["Mar_MEC_Offer_Yes_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Feb_MEC_Offer_No_"))
                {
                    if (dataItem.Feb_MEC_Offer_No_ != null)
                    {
                        row["Feb_MEC_Offer_No_"] = dataItem.Feb_MEC_Offer_No_;
                    }
                    else
                    {
                        row["Feb_MEC_Offer_No_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Feb_MEC_Offer_Yes_"))
                {
                    if (dataItem.Feb_MEC_Offer_Yes_ != null)
                    {
                        row["Feb_MEC_Offer_Yes_"] = dataItem.Feb_MEC_Offer_Yes_;
                    }
                    else
                    {
                        row["Feb_MEC_Offer_Yes_"] = DBNull.Value;
                    }
                }
                // January closes the first run of MEC months, which goes June, May, Apr, Mar, Feb,
                // Jan.
                if (columnCache.Contains("Jan_MEC_Offer_No_"))
                {
                    if (dataItem.Jan_MEC_Offer_No_ != null)
                    {
                        row["Jan_MEC_Offer_No_"] = dataItem.Jan_MEC_Offer_No_;
                    }
                    else
                    {
                        row["Jan_MEC_Offer_No_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Jan_MEC_Offer_Yes_"))
                {
                    if (dataItem.Jan_MEC_Offer_Yes_ != null)
                    {
                        row["Jan_MEC_Offer_Yes_"] = dataItem.Jan_MEC_Offer_Yes_;
                    }
                    else
                    {
                        row["Jan_MEC_Offer_Yes_"] = DBNull.Value;
                    }
                }
                // The twelve-month MEC Yes/No pair uses the "_12Month_" prefix, not "_12Months_"
                // as in the count fields, and each check must match its own spelling.
                if (columnCache.Contains("_12Month_MEC_Yes_"))
                {
                    if (dataItem._12Month_MEC_Yes_ != null)
                    {
                        row["_12Month_MEC_Yes_"] = dataItem._12Month_MEC_Yes_;
                    }
                    else
                    {
                        row["_12Month_MEC_Yes_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("_12Month_MEC_No_"))
                {
                    if (dataItem._12Month_MEC_No_ != null)
                    {
                        row["_12Month_MEC_No_"] = dataItem._12Month_MEC_No_;
                    }
                    else
                    {
                        row["_12Month_MEC_No_"] = DBNull.Value;
                    }
                }
                // The aggregated group membership answer is held as two separate columns, No and
                // Yes, both using the null rule.
                if (columnCache.Contains("ALE_member_of_AggALE_Group_No_"))
                {
                    if (dataItem.ALE_member_of_AggALE_Group_No_ != null)
                    {
                        row["ALE_member_of_AggALE_Group_No_"] = dataItem.ALE_member_of_AggALE_Group_No_;
                    }
                    else
                    {
                        row["ALE_member_of_AggALE_Group_No_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("ALE_member_of_AggALE_Group_Yes_"))
                {
                    if (dataItem.ALE_member_of_AggALE_Group_Yes_ != null)
                    {
                        row["ALE_member_of_AggALE_Group_Yes_"] = dataItem.ALE_member_of_AggALE_Group_Yes_;
                    }
                    else
                    {
                        row["ALE_member_of_AggALE_Group_Yes_"] = DBNull.Value;
                    }
                }
                // July through December MEC pairs follow, with Yes written before No, which
                // completes all twelve months.
                if (columnCache.Contains("Jul_MEC_Offer_Yes_"))
                {
                    if (dataItem.Jul_MEC_Offer_Yes_ != null)
                    {
                        row["Jul_MEC_Offer_Yes_"] = dataItem.Jul_MEC_Offer_Yes_;
                    }
                    else
                    {
                        row["Jul_MEC_Offer_Yes_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Jul_MEC_Offer_No_"))
                {
                    if (dataItem.Jul_MEC_Offer_No_ != null)
                    {
                        row["Jul_MEC_Offer_No_"] = dataItem.Jul_MEC_Offer_No_;
                    }
                    else
                    {
                        row["Jul_MEC_Offer_No_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Aug_MEC_Offer_Yes_"))
                {
                    if (dataItem.Aug_MEC_Offer_Yes_ != null)
                    {
                        row["Aug_MEC_Offer_Yes_"] = dataItem.Aug_MEC_Offer_Yes_;
                    }
                    else
                    {
                        row["Aug_MEC_Offer_Yes_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Aug_MEC_Offer_No_"))
                {
                    if (dataItem.Aug_MEC_Offer_No_ != null)
                    {
                        row["Aug_MEC_Offer_No_"] = dataItem.Aug_MEC_Offer_No_;
                    }
                    else
                    {
                        row["Aug_MEC_Offer_No_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Sept_MEC_Offer_Yes_"))
                {
                    if (dataItem.Sept_MEC_Offer_Yes_ != null)
                    {
                        row["Sept_MEC_Offer_Yes_"] = dataItem.Sept_MEC_Offer_Yes_;
                    }
                    else
                    {
                        row["Sept_MEC_Offer_Yes_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Sept_MEC_Offer_No_"))
                {
                    if (dataItem.Sept_MEC_Offer_No_ != null)
                    {
                        row["Sept_MEC_Offer_No_"] = dataItem.Sept_MEC_Offer_No_;
                    }
                    else
                    {
                        row["Sept_MEC_Offer_No_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Oct_MEC_Offer_Yes_"))
                {
                    if (dataItem.Oct_MEC_Offer_Yes_ != null)
                    {
                        row["Oct_MEC_Offer_Yes_"] = dataItem.Oct_MEC_Offer_Yes_;
                    }
                    else
                    {
                        row["Oct_MEC_Offer_Yes_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Oct_MEC_Offer_No_"))
                {
                    if (dataItem.Oct_MEC_Offer_No_ != null)
                    {
                        row["Oct_MEC_Offer_No_"] = dataItem.Oct_MEC_Offer_No_;
                    }
                    else
                    {
                        row["Oct_MEC_Offer_No_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Nov_MEC_Offer_Yes_"))
                {
                    if (dataItem.Nov_MEC_Offer_Yes_ != null)
                    {
                        row["Nov_MEC_Offer_Yes_"] = dataItem.Nov_MEC_Offer_Yes_;
                    }
                    else
                    {
                        row["Nov_MEC_Offer_Yes_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Nov_MEC_Offer_No_"))
                {
                    if (dataItem.Nov_MEC_Offer_No_ != null)
                    {
                        row["Nov_MEC_Offer_No_"] = dataItem.Nov_MEC_Offer_No_;
                    }
                    else
                    {
                        row["Nov_MEC_Offer_No_"] = DBNull.Value;
                    }
                }
                // The December pair ends the MEC blocks.
                if (columnCache.Contains("Dec_MEC_Offer_Yes_"))
                {
                    if (dataItem.Dec_MEC_Offer_Yes_ != null)
                    {
                        row["Dec_MEC_Offer_Yes_"] = dataItem.Dec_MEC_Offer_Yes_;
                    }
                    else
                    {
                        row["Dec_MEC_Offer_Yes_"] = DBNull.Value;
                    }
                }
                if (columnCache.Contains("Dec_MEC_Offer_No_"))
                {
                    if (dataItem.Dec_MEC_Offer_No_ != null)
                    {
                        row["Dec_MEC_Offer_No_"] = dataItem.Dec_MEC_Offer_No_;
                    }
                    else
                    {
                        row["Dec_MEC_Offer_No_"] = DBNull.Value;
                    }
                }
                // The contact name fields are the last plain copies before the row is added.
                if (columnCache.Contains("Contact_Name_First_Name_"))
                {
                    row["Contact_Name_First_Name_"] = dataItem.Contact_Name_First_Name_;
                }
                if (columnCache.Contains("Contact_Middle_Initial_"))
                {
                    row["Contact_Middle_Initial_"] = dataItem.Contact_Middle_Initial_;
                }
                if (columnCache.Contains("Contact_Last_Name_"))
                {
                    row["Contact_Last_Name_"] = dataItem.Contact_Last_Name_;
                }
                if (columnCache.Contains("Contact_Suffix_"))
                {
                    row["Contact_Suffix_"] = dataItem.Contact_Suffix_;
                }
                // The row joins the table only here, after every write has succeeded. An exception
                // thrown by any write above leaves this row detached and ends the method without
                // returning a table.
                tbl.Rows.Add(row);
            }
            // The caller receives the table with its columns in lookup order and one row per input
            // record, in input order.
            return tbl;
        }
    }
}
