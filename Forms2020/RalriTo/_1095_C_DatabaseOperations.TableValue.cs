/*
 * Turns a list of I_1095_C items into an in-memory DataTable whose columns are exactly the names
 * returned by GetTableParameterColumnNames for "Forms2020" and "1095-C_tbl". GetDataIntoTableValue
 * builds the columns and a matching name set once. It then walks the items in list order, filling
 * one new row per item and appending it. Each property is copied only when its column name is in
 * that set, so the column list decides which values reach the table, and properties without a
 * listed column are skipped without error. Null values of nullable fields become DBNull.Value. The
 * SSN, EIN and SSN_TIN fields go through the shared _encrypt delegate when it is set, which splits
 * them between a plain column and an "_enc" column.
 */
namespace RalriTo.Forms2020
{
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.Linq;
    using DorbeVo;
    using DorbeVo.Forms2020;
 
  public partial class _1095_C_DatabaseOperations : IDatabaseOperations
  {
    /// <summary>
    /// Builds and returns a new table with one row per item. The caller must meet several
    /// conditions. dataItems must not be null. Every element must be non-null and implement IId.
    /// The column list must contain "Id". For each listed sensitive column, its "_enc" companion
    /// must be listed too. If a condition fails, an exception leaves the method and no table is
    /// returned. Apart from calling _encrypt, the method does not change the items or any field of
    /// this class.
    /// </summary>
    private DataTable GetDataIntoTableValue(List <I_1095_C> dataItems)
    {
      // The table is created fresh on each call and handed back to the caller. No TableName is set
      // on it. Its column order is the order of the name list below, not the order in which this
      // method writes values.
      DataTable result = new DataTable();
      // The column list drives everything that follows: a property is written only if its exact
      // name is in this list. The names must be distinct. DataColumnCollection.Add throws
      // DuplicateNameException on a repeated name, while the HashSet would quietly ignore the
      // repeat.
      List <string> allParametersSqlTableDouble = this.GetTableParameterColumnNames("Forms2020", "1095-C_tbl");
      // Holds the same names so that the many presence checks in the row loop are hash lookups
      // rather than scans of the list or of result.Columns. It uses the default string comparer,
      // which is ordinal and case-sensitive. For example, a column named "void_" would not match
      // the "Void_" check below, so that value would be skipped and the column would stay DBNull.
      HashSet <string> hashDouble = new HashSet <string>();
      // Columns and name set are filled in the same pass, so they hold the same names. A column
      // added to the table some other way, without going into hashDouble, would never pass a
      // presence check and would stay unwritten.
      foreach (string strDouble in allParametersSqlTableDouble)
      {
        // Add(string) with only a name creates a column whose DataType is string. Every column of
        // this table is therefore a string column, whatever kind of value the row loop later
        // assigns to it.
        result.Columns.Add(strDouble);
        hashDouble.Add(strDouble);
      }

      // Produces one row per item, in list order. Three items give three rows. An empty list gives
      // a table with the full column set and zero rows. A null list throws NullReferenceException
      // at the foreach, before anything is returned.
      foreach (I_1095_C dataItemDouble in dataItems)
      {
        // NewRow gives a detached row with this table's schema. Every column starts as
        // DBNull.Value because no DefaultValue is set on these columns. So a listed column that no
        // statement below writes, or whose value is skipped, ends up as database null.
        DataRow dataRowItemDouble = result.NewRow();
        // Id is written without a presence check, so the column list must contain "Id"; otherwise
        // the DataRow indexer throws ArgumentException. The cast requires each item to implement
        // IId and throws InvalidCastException otherwise. A null item fails here with
        // NullReferenceException.
        dataRowItemDouble["Id"] = ((IId)dataItemDouble).Id;
        // Pattern for nullable fields: the column is touched only if it is listed. Inside the
        // check, a null property is replaced by DBNull.Value, so the row carries an explicit
        // database null rather than a null reference.
        if (hashDouble.Contains("Corrected_"))
        {
          // Worked case: if Corrected_ is null, the row gets DBNull.Value; if it holds a value,
          // that value is assigned as it is. If "Corrected_" is not in the list, neither branch
          // runs, and the table has no such column to fill anyway.
          if (dataItemDouble.Corrected_ != null) dataRowItemDouble["Corrected_"] = dataItemDouble.Corrected_; else dataRowItemDouble["Corrected_"] = DBNull.Value;
        }

        // Void_ is checked independently of Corrected_. The two checks share no state, so one
        // column can be listed without the other.
        if (hashDouble.Contains("Void_"))
        {
          // Both Void_ and Corrected_ are written from the item as they stand; this code does not
          // make the two values exclusive or compare them.
          if (dataItemDouble.Void_ != null) dataRowItemDouble["Void_"] = dataItemDouble.Void_; else dataRowItemDouble["Void_"] = DBNull.Value;
        }

        // Plain fields are copied as they are, with no null substitution. The only condition is
        // that the column name is listed. The name fields, addresses and month codes below follow
        // this simpler pattern.
        if (hashDouble.Contains("Employee_First_name_")) dataRowItemDouble["Employee_First_name_"] = dataItemDouble.Employee_First_name_;
        if (hashDouble.Contains("Employee_Middle_name_")) dataRowItemDouble["Employee_Middle_name_"] = dataItemDouble.Employee_Middle_name_;
        if (hashDouble.Contains("Employee_Last_name_")) dataRowItemDouble["Employee_Last_name_"] = dataItemDouble.Employee_Last_name_;
        // Sensitive-value pattern: the value goes to one of two columns, depending on whether
        // _encrypt is set. Only "Employee_SSN_" is checked against the list, yet
        // "Employee_SSN__enc" is written in both branches. So whenever the base name is listed,
        // the "_enc" name must be listed as well, or the indexer throws ArgumentException.
        if (hashDouble.Contains("Employee_SSN_"))
        {
          // With _encrypt set, the plain column is blanked to an empty string and the delegate's
          // result goes to the "_enc" column. Without it, the value is stored as given and "_enc"
          // gets an empty string. Example: a value "A" gives Employee_SSN_ = "" and
          // Employee_SSN__enc = _encrypt("A") in the first case, and Employee_SSN_ = "A",
          // Employee_SSN__enc = "" in the second. The unused side is marked with an empty string,
          // not DBNull.Value.
          if (this._encrypt != null) { dataRowItemDouble["Employee_SSN_"] = string.Empty; dataRowItemDouble["Employee_SSN__enc"] = this._encrypt(dataItemDouble.Employee_SSN_); }
          else { dataRowItemDouble["Employee_SSN_"] = dataItemDouble.Employee_SSN_; dataRowItemDouble["Employee_SSN__enc"] = string.Empty; }
        }

        // ALE_Name and the address fields that follow are independent one-line copies. Their order
        // here has no effect on the result, because each statement writes only its own column.
        if (hashDouble.Contains("ALE_Name")) dataRowItemDouble["ALE_Name"] = dataItemDouble.ALE_Name;
        if (hashDouble.Contains("Employee_Street_Addresses")) dataRowItemDouble["Employee_Street_Addresses"] = dataItemDouble.Employee_Street_Addresses;
        if (hashDouble.Contains("ALE_Street_Addresses")) dataRowItemDouble["ALE_Street_Addresses"] = dataItemDouble.ALE_Street_Addresses;
        if (hashDouble.Contains("Employee_City_town_")) dataRowItemDouble["Employee_City_town_"] = dataItemDouble.Employee_City_town_;
        if (hashDouble.Contains("Employee_State_Province_")) dataRowItemDouble["Employee_State_Province_"] = dataItemDouble.Employee_State_Province_;
        if (hashDouble.Contains("Employee_Country_")) dataRowItemDouble["Employee_Country_"] = dataItemDouble.Employee_Country_;
        if (hashDouble.Contains("Employee_ZIP_Foreign_Code_")) dataRowItemDouble["Employee_ZIP_Foreign_Code_"] = dataItemDouble.Employee_ZIP_Foreign_Code_;
        // Employer_EIN_ follows the same two-column rule as Employee_SSN_. This block reads
        // this._encrypt again instead of keeping a local copy, so both fields take the same branch
        // as long as the delegate is not replaced during the call.
        if (hashDouble.Contains("Employer_EIN_"))
        {
          // Example: with _encrypt unset, an EIN value "B" lands in Employer_EIN_ and
          // Employer_EIN__enc gets an empty string. Listing "Employer_EIN_" without
          // "Employer_EIN__enc" makes this line throw ArgumentException.
          if (this._encrypt != null) { dataRowItemDouble["Employer_EIN_"] = string.Empty; dataRowItemDouble["Employer_EIN__enc"] = this._encrypt(dataItemDouble.Employer_EIN_); }
          else { dataRowItemDouble["Employer_EIN_"] = dataItemDouble.Employer_EIN_; dataRowItemDouble["Employer_EIN__enc"] = string.Empty; }
        }

        // The ALE location fields are plain copies. The property value is handed to the row
        // indexer directly, without the explicit DBNull.Value substitution used for the nullable
        // fields.
        if (hashDouble.Contains("ALE_City_Town_")) dataRowItemDouble["ALE_City_Town_"] = dataItemDouble.ALE_City_Town_;
        if (hashDouble.Contains("ALE_State_province_")) dataRowItemDouble["ALE_State_province_"] = dataItemDouble.ALE_State_province_;
        if (hashDouble.Contains("ALE_Country_")) dataRowItemDouble["ALE_Country_"] = dataItemDouble.ALE_Country_;
        if (hashDouble.Contains("ALE_ZIP_Foreign_")) dataRowItemDouble["ALE_ZIP_Foreign_"] = dataItemDouble.ALE_ZIP_Foreign_;
        // Plan_start_month_fmt_ and _12months_Offer_Coverage_ are plain copies. No formatting,
        // parsing or range check is applied here, so the table holds whatever the item holds.
        if (hashDouble.Contains("Plan_start_month_fmt_")) dataRowItemDouble["Plan_start_month_fmt_"] = dataItemDouble.Plan_start_month_fmt_;
        if (hashDouble.Contains("_12months_Offer_Coverage_")) dataRowItemDouble["_12months_Offer_Coverage_"] = dataItemDouble._12months_Offer_Coverage_;
        // The twelve monthly coverage fields are copied one by one under their own checks. A month
        // column added to the table list needs its own statement here; without one, the column
        // would stay DBNull.
        if (hashDouble.Contains("Jan_Coverage_")) dataRowItemDouble["Jan_Coverage_"] = dataItemDouble.Jan_Coverage_;
        if (hashDouble.Contains("Feb_Coverage_")) dataRowItemDouble["Feb_Coverage_"] = dataItemDouble.Feb_Coverage_;
        if (hashDouble.Contains("Mar_Coverage_")) dataRowItemDouble["Mar_Coverage_"] = dataItemDouble.Mar_Coverage_;
        if (hashDouble.Contains("Apr_Coverage_")) dataRowItemDouble["Apr_Coverage_"] = dataItemDouble.Apr_Coverage_;
        if (hashDouble.Contains("May_Coverage_")) dataRowItemDouble["May_Coverage_"] = dataItemDouble.May_Coverage_;
        if (hashDouble.Contains("Jun_Coverage_")) dataRowItemDouble["Jun_Coverage_"] = dataItemDouble.Jun_Coverage_;
        if (hashDouble.Contains("Jul_Coverage_")) dataRowItemDouble["Jul_Coverage_"] = dataItemDouble.Jul_Coverage_;
        if (hashDouble.Contains("Aug_Coverage_")) dataRowItemDouble["Aug_Coverage_"] = dataItemDouble.Aug_Coverage_;
        if (hashDouble.Contains("Sept_Coverage_")) dataRowItemDouble["Sept_Coverage_"] = dataItemDouble.Sept_Coverage_;
        if (hashDouble.Contains("Oct_Coverage_")) dataRowItemDouble["Oct_Coverage_"] = dataItemDouble.Oct_Coverage_;
        if (hashDouble.Contains("Nov_Coverage_")) dataRowItemDouble["Nov_Coverage_"] = dataItemDouble.Nov_Coverage_;
        if (hashDouble.Contains("Dec_Coverage_")) dataRowItemDouble["Dec_Coverage_"] = dataItemDouble.Dec_Coverage_;
        // Contribution amounts use the null-to-DBNull pattern. Employee_Contr_12Months_ and each
        // monthly amount below get their own check. So a null January and a set February give
        // DBNull.Value and the February value in the same row.
        if (hashDouble.Contains("Employee_Contr_12Months_"))
        {
          if (dataItemDouble.Employee_Contr_12Months_ != null) dataRowItemDouble["Employee_Contr_12Months_"] = dataItemDouble.Employee_Contr_12Months_; else dataRowItemDouble["Employee_Contr_12Months_"] = DBNull.Value;
        }

        // The monthly contributions are handled independently of the 12-month one. The code
        // neither derives one from the other nor checks that they agree.
        if (hashDouble.Contains("Employee_Contr_Jan_"))
        {
          if (dataItemDouble.Employee_Contr_Jan_ != null) dataRowItemDouble["Employee_Contr_Jan_"] = dataItemDouble.Employee_Contr_Jan_; else dataRowItemDouble["Employee_Contr_Jan_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Employee_Contr_Feb_"))
        {
          if (dataItemDouble.Employee_Contr_Feb_ != null) dataRowItemDouble["Employee_Contr_Feb_"] = dataItemDouble.Employee_Contr_Feb_; else dataRowItemDouble["Employee_Contr_Feb_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Employee_Contr_Mar_"))
        {
          if (dataItemDouble.Employee_Contr_Mar_ != null) dataRowItemDouble["Employee_Contr_Mar_"] = dataItemDouble.Employee_Contr_Mar_; else dataRowItemDouble["Employee_Contr_Mar_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Employee_Contr_Apr_"))
        {
          if (dataItemDouble.Employee_Contr_Apr_ != null) dataRowItemDouble["Employee_Contr_Apr_"] = dataItemDouble.Employee_Contr_Apr_; else dataRowItemDouble["Employee_Contr_Apr_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Employee_Contr_May_"))
        {
          if (dataItemDouble.Employee_Contr_May_ != null) dataRowItemDouble["Employee_Contr_May_"] = dataItemDouble.Employee_Contr_May_; else dataRowItemDouble["Employee_Contr_May_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Employee_Contr_Jun_"))
        {
          if (dataItemDouble.Employee_Contr_Jun_ != null) dataRowItemDouble["Employee_Contr_Jun_"] = dataItemDouble.Employee_Contr_Jun_; else dataRowItemDouble["Employee_Contr_Jun_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Employee_Contr_Jul_"))
        {
          if (dataItemDouble.Employee_Contr_Jul_ != null) dataRowItemDouble["Employee_Contr_Jul_"] = dataItemDouble.Employee_Contr_Jul_; else dataRowItemDouble["Employee_Contr_Jul_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Employee_Contr_Aug_"))
        {
          if (dataItemDouble.Employee_Contr_Aug_ != null) dataRowItemDouble["Employee_Contr_Aug_"] = dataItemDouble.Employee_Contr_Aug_; else dataRowItemDouble["Employee_Contr_Aug_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Employee_Contr_Sept_"))
        {
          if (dataItemDouble.Employee_Contr_Sept_ != null) dataRowItemDouble["Employee_Contr_Sept_"] = dataItemDouble.Employee_Contr_Sept_; else dataRowItemDouble["Employee_Contr_Sept_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Employee_Contr_Oct_"))
        {
          if (dataItemDouble.Employee_Contr_Oct_ != null) dataRowItemDouble["Employee_Contr_Oct_"] = dataItemDouble.Employee_Contr_Oct_; else dataRowItemDouble["Employee_Contr_Oct_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Employee_Contr_Nov_"))
        {
          if (dataItemDouble.Employee_Contr_Nov_ != null) dataRowItemDouble["Employee_Contr_Nov_"] = dataItemDouble.Employee_Contr_Nov_; else dataRowItemDouble["Employee_Contr_Nov_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Employee_Contr_Dec_"))
        {
          if (dataItemDouble.Employee_Contr_Dec_ != null) dataRowItemDouble["Employee_Contr_Dec_"] = dataItemDouble.Employee_Contr_Dec_; else dataRowItemDouble["Employee_Contr_Dec_"] = DBNull.Value;
        }

        // Safe_Habor_Other_Relieve_ is matched under this exact spelling. The presence check and
        // the indexer use separate literals, so renaming the column in the table list means
        // changing both literals here.
        if (hashDouble.Contains("Safe_Habor_Other_Relieve_")) dataRowItemDouble["Safe_Habor_Other_Relieve_"] = dataItemDouble.Safe_Habor_Other_Relieve_;
        // The Section_4980H month fields are plain copies like the coverage months. Nothing in
        // this method ties them to the coverage codes above.
        if (hashDouble.Contains("Section_4980H_Jan_")) dataRowItemDouble["Section_4980H_Jan_"] = dataItemDouble.Section_4980H_Jan_;
        if (hashDouble.Contains("Section_4980H_Feb_")) dataRowItemDouble["Section_4980H_Feb_"] = dataItemDouble.Section_4980H_Feb_;
        if (hashDouble.Contains("Section_4980H_Mar_")) dataRowItemDouble["Section_4980H_Mar_"] = dataItemDouble.Section_4980H_Mar_;
        if (hashDouble.Contains("Section_4980H_Apr_")) dataRowItemDouble["Section_4980H_Apr_"] = dataItemDouble.Section_4980H_Apr_;
        if (hashDouble.Contains("Section_4980H_May_")) dataRowItemDouble["Section_4980H_May_"] = dataItemDouble.Section_4980H_May_;
        if (hashDouble.Contains("Section_4980H_Jun_")) dataRowItemDouble["Section_4980H_Jun_"] = dataItemDouble.Section_4980H_Jun_;
        if (hashDouble.Contains("Section_4980H_Jul_")) dataRowItemDouble["Section_4980H_Jul_"] = dataItemDouble.Section_4980H_Jul_;
        if (hashDouble.Contains("Section_4980H_Aug_")) dataRowItemDouble["Section_4980H_Aug_"] = dataItemDouble.Section_4980H_Aug_;
        if (hashDouble.Contains("Section_4980H_Sept_")) dataRowItemDouble["Section_4980H_Sept_"] = dataItemDouble.Section_4980H_Sept_;
        if (hashDouble.Contains("Section_4980H_Oct_")) dataRowItemDouble["Section_4980H_Oct_"] = dataItemDouble.Section_4980H_Oct_;
        if (hashDouble.Contains("Section_4980H_Nov_")) dataRowItemDouble["Section_4980H_Nov_"] = dataItemDouble.Section_4980H_Nov_;
        if (hashDouble.Contains("Section_4980H_Dec_")) dataRowItemDouble["Section_4980H_Dec_"] = dataItemDouble.Section_4980H_Dec_;
        // ZIP_code_ and the monthly Zip_code_ fields are separate columns. Because the checks are
        // case-sensitive, "ZIP_code_" and "Zip_code_january_" must appear in the column list with
        // exactly this casing to be written.
        if (hashDouble.Contains("ZIP_code_")) dataRowItemDouble["ZIP_code_"] = dataItemDouble.ZIP_code_;
        // The monthly ZIP values are copied from their own properties. A null month is not filled
        // from ZIP_code_ or from another month.
        if (hashDouble.Contains("Zip_code_january_")) dataRowItemDouble["Zip_code_january_"] = dataItemDouble.Zip_code_january_;
        if (hashDouble.Contains("Zip_code_february_")) dataRowItemDouble["Zip_code_february_"] = dataItemDouble.Zip_code_february_;
        if (hashDouble.Contains("Zip_code_march_")) dataRowItemDouble["Zip_code_march_"] = dataItemDouble.Zip_code_march_;
        if (hashDouble.Contains("Zip_code_april_")) dataRowItemDouble["Zip_code_april_"] = dataItemDouble.Zip_code_april_;
        if (hashDouble.Contains("Zip_code_may_")) dataRowItemDouble["Zip_code_may_"] = dataItemDouble.Zip_code_may_;
        if (hashDouble.Contains("Zip_code_june_")) dataRowItemDouble["Zip_code_june_"] = dataItemDouble.Zip_code_june_;
        if (hashDouble.Contains("Zip_code_july_")) dataRowItemDouble["Zip_code_july_"] = dataItemDouble.Zip_code_july_;
        if (hashDouble.Contains("Zip_code_aug_")) dataRowItemDouble["Zip_code_aug_"] = dataItemDouble.Zip_code_aug_;
        if (hashDouble.Contains("Zip_code_sept_")) dataRowItemDouble["Zip_code_sept_"] = dataItemDouble.Zip_code_sept_;
        if (hashDouble.Contains("Zip_code_oct_")) dataRowItemDouble["Zip_code_oct_"] = dataItemDouble.Zip_code_oct_;
        if (hashDouble.Contains("Zip_code_nov_")) dataRowItemDouble["Zip_code_nov_"] = dataItemDouble.Zip_code_nov_;
        if (hashDouble.Contains("Zip_code_dec_")) dataRowItemDouble["Zip_code_dec_"] = dataItemDouble.Zip_code_dec_;
        // Employee__Age_Jan_First_ is copied as it stands. No age is computed here from any date
        // field.
        if (hashDouble.Contains("Employee__Age_Jan_First_")) dataRowItemDouble["Employee__Age_Jan_First_"] = dataItemDouble.Employee__Age_Jan_First_;
        // Names such as "Emploee_Street_Address2" are matched literally. The table list must use
        // the same spelling for this value to be written.
        if (hashDouble.Contains("Emploee_Street_Address2")) dataRowItemDouble["Emploee_Street_Address2"] = dataItemDouble.Emploee_Street_Address2;
        // The contact fields that follow (emails, phones, second address line, suffix, telephone)
        // are plain copies with no format checks.
        if (hashDouble.Contains("Recipient_email_")) dataRowItemDouble["Recipient_email_"] = dataItemDouble.Recipient_email_;
        if (hashDouble.Contains("Recipient_phone_")) dataRowItemDouble["Recipient_phone_"] = dataItemDouble.Recipient_phone_;
        if (hashDouble.Contains("Payer_email_")) dataRowItemDouble["Payer_email_"] = dataItemDouble.Payer_email_;
        if (hashDouble.Contains("Employers_address_2")) dataRowItemDouble["Employers_address_2"] = dataItemDouble.Employers_address_2;
        if (hashDouble.Contains("Employees_suffix_")) dataRowItemDouble["Employees_suffix_"] = dataItemDouble.Employees_suffix_;
        if (hashDouble.Contains("Employer_Tel_number_")) dataRowItemDouble["Employer_Tel_number_"] = dataItemDouble.Employer_Tel_number_;
        // From here on, the covered-entry fields are written, keyed by a numeric suffix. Dates of
        // birth, the monthly values and the Covered_all_12_months values use the null-to-DBNull
        // pattern. Names use plain copies. The Covered_SSN_TIN values use the _encrypt split.
        if (hashDouble.Contains("Covered_DOB7_"))
        {
          if (dataItemDouble.Covered_DOB7_ != null) dataRowItemDouble["Covered_DOB7_"] = dataItemDouble.Covered_DOB7_; else dataRowItemDouble["Covered_DOB7_"] = DBNull.Value;
        }

        // The month values for suffix 7 are written in December-to-January order. That order does
        // not matter, because each statement writes a different column and no statement reads
        // another's result.
        if (hashDouble.Contains("Dec7_"))
        {
          if (dataItemDouble.Dec7_ != null) dataRowItemDouble["Dec7_"] = dataItemDouble.Dec7_; else dataRowItemDouble["Dec7_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Nov7_"))
        {
          if (dataItemDouble.Nov7_ != null) dataRowItemDouble["Nov7_"] = dataItemDouble.Nov7_; else dataRowItemDouble["Nov7_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Oct7_"))
        {
          if (dataItemDouble.Oct7_ != null) dataRowItemDouble["Oct7_"] = dataItemDouble.Oct7_; else dataRowItemDouble["Oct7_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Sep7_"))
        {
          if (dataItemDouble.Sep7_ != null) dataRowItemDouble["Sep7_"] = dataItemDouble.Sep7_; else dataRowItemDouble["Sep7_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Aug7_"))
        {
          if (dataItemDouble.Aug7_ != null) dataRowItemDouble["Aug7_"] = dataItemDouble.Aug7_; else dataRowItemDouble["Aug7_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jul7_"))
        {
          if (dataItemDouble.Jul7_ != null) dataRowItemDouble["Jul7_"] = dataItemDouble.Jul7_; else dataRowItemDouble["Jul7_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jun7_"))
        {
          if (dataItemDouble.Jun7_ != null) dataRowItemDouble["Jun7_"] = dataItemDouble.Jun7_; else dataRowItemDouble["Jun7_"] = DBNull.Value;
        }

        if (hashDouble.Contains("May7_"))
        {
          if (dataItemDouble.May7_ != null) dataRowItemDouble["May7_"] = dataItemDouble.May7_; else dataRowItemDouble["May7_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Apr7_"))
        {
          if (dataItemDouble.Apr7_ != null) dataRowItemDouble["Apr7_"] = dataItemDouble.Apr7_; else dataRowItemDouble["Apr7_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Mar7_"))
        {
          if (dataItemDouble.Mar7_ != null) dataRowItemDouble["Mar7_"] = dataItemDouble.Mar7_; else dataRowItemDouble["Mar7_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Feb7_"))
        {
          if (dataItemDouble.Feb7_ != null) dataRowItemDouble["Feb7_"] = dataItemDouble.Feb7_; else dataRowItemDouble["Feb7_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jan7_"))
        {
          if (dataItemDouble.Jan7_ != null) dataRowItemDouble["Jan7_"] = dataItemDouble.Jan7_; else dataRowItemDouble["Jan7_"] = DBNull.Value;
        }

        // Covered_all_12_months7_ is stored alongside the monthly values, not derived from them. A
        // row can hold a value here and DBNull in the month columns, or the reverse.
        if (hashDouble.Contains("Covered_all_12_months7_"))
        {
          if (dataItemDouble.Covered_all_12_months7_ != null) dataRowItemDouble["Covered_all_12_months7_"] = dataItemDouble.Covered_all_12_months7_; else dataRowItemDouble["Covered_all_12_months7_"] = DBNull.Value;
        }

        // The name parts for suffix 7 are plain copies. A null middle initial is passed on as it
        // is, not converted to DBNull.Value by this code.
        if (hashDouble.Contains("Covered_LastName7_")) dataRowItemDouble["Covered_LastName7_"] = dataItemDouble.Covered_LastName7_;
        if (hashDouble.Contains("Covered_MiddleInitial7_")) dataRowItemDouble["Covered_MiddleInitial7_"] = dataItemDouble.Covered_MiddleInitial7_;
        if (hashDouble.Contains("Covered_FirstName7_")) dataRowItemDouble["Covered_FirstName7_"] = dataItemDouble.Covered_FirstName7_;
        // Covered_SSN_TIN7_ follows the Employee_SSN_ rule. "Covered_SSN_TIN7__enc" must be in the
        // list whenever "Covered_SSN_TIN7_" is, because the block writes it unconditionally.
        if (hashDouble.Contains("Covered_SSN_TIN7_"))
        {
          // Example: with _encrypt set and a value "C", the row gets Covered_SSN_TIN7_ = "" and
          // Covered_SSN_TIN7__enc = _encrypt("C"). _encrypt is called once per listed sensitive
          // column per item. With all 15 such base columns listed, 100 items cause 1500 calls.
          if (this._encrypt != null) { dataRowItemDouble["Covered_SSN_TIN7_"] = string.Empty; dataRowItemDouble["Covered_SSN_TIN7__enc"] = this._encrypt(dataItemDouble.Covered_SSN_TIN7_); }
          else { dataRowItemDouble["Covered_SSN_TIN7_"] = dataItemDouble.Covered_SSN_TIN7_; dataRowItemDouble["Covered_SSN_TIN7__enc"] = string.Empty; }
        }

        // The dates of birth for suffixes 13 down to 8 use the null-to-DBNull pattern. No date
        // validation or conversion happens here.
        if (hashDouble.Contains("Covered_DOB13_"))
        {
          if (dataItemDouble.Covered_DOB13_ != null) dataRowItemDouble["Covered_DOB13_"] = dataItemDouble.Covered_DOB13_; else dataRowItemDouble["Covered_DOB13_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_DOB12_"))
        {
          if (dataItemDouble.Covered_DOB12_ != null) dataRowItemDouble["Covered_DOB12_"] = dataItemDouble.Covered_DOB12_; else dataRowItemDouble["Covered_DOB12_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_DOB11_"))
        {
          if (dataItemDouble.Covered_DOB11_ != null) dataRowItemDouble["Covered_DOB11_"] = dataItemDouble.Covered_DOB11_; else dataRowItemDouble["Covered_DOB11_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_DOB10_"))
        {
          if (dataItemDouble.Covered_DOB10_ != null) dataRowItemDouble["Covered_DOB10_"] = dataItemDouble.Covered_DOB10_; else dataRowItemDouble["Covered_DOB10_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_DOB9_"))
        {
          if (dataItemDouble.Covered_DOB9_ != null) dataRowItemDouble["Covered_DOB9_"] = dataItemDouble.Covered_DOB9_; else dataRowItemDouble["Covered_DOB9_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_DOB8_"))
        {
          if (dataItemDouble.Covered_DOB8_ != null) dataRowItemDouble["Covered_DOB8_"] = dataItemDouble.Covered_DOB8_; else dataRowItemDouble["Covered_DOB8_"] = DBNull.Value;
        }

        // The month values for suffix 13 are listed in mixed order, with Jun12_ among them. This
        // is harmless, since each check and assignment names a single column and no statement
        // depends on another.
        if (hashDouble.Contains("Mar13_"))
        {
          if (dataItemDouble.Mar13_ != null) dataRowItemDouble["Mar13_"] = dataItemDouble.Mar13_; else dataRowItemDouble["Mar13_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jun13_"))
        {
          if (dataItemDouble.Jun13_ != null) dataRowItemDouble["Jun13_"] = dataItemDouble.Jun13_; else dataRowItemDouble["Jun13_"] = DBNull.Value;
        }

        if (hashDouble.Contains("May13_"))
        {
          if (dataItemDouble.May13_ != null) dataRowItemDouble["May13_"] = dataItemDouble.May13_; else dataRowItemDouble["May13_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Dec13_"))
        {
          if (dataItemDouble.Dec13_ != null) dataRowItemDouble["Dec13_"] = dataItemDouble.Dec13_; else dataRowItemDouble["Dec13_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Nov13_"))
        {
          if (dataItemDouble.Nov13_ != null) dataRowItemDouble["Nov13_"] = dataItemDouble.Nov13_; else dataRowItemDouble["Nov13_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Oct13_"))
        {
          if (dataItemDouble.Oct13_ != null) dataRowItemDouble["Oct13_"] = dataItemDouble.Oct13_; else dataRowItemDouble["Oct13_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Sep13_"))
        {
          if (dataItemDouble.Sep13_ != null) dataRowItemDouble["Sep13_"] = dataItemDouble.Sep13_; else dataRowItemDouble["Sep13_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Aug13_"))
        {
          if (dataItemDouble.Aug13_ != null) dataRowItemDouble["Aug13_"] = dataItemDouble.Aug13_; else dataRowItemDouble["Aug13_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jul13_"))
        {
          if (dataItemDouble.Jul13_ != null) dataRowItemDouble["Jul13_"] = dataItemDouble.Jul13_; else dataRowItemDouble["Jul13_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jun12_"))
        {
          if (dataItemDouble.Jun12_ != null) dataRowItemDouble["Jun12_"] = dataItemDouble.Jun12_; else dataRowItemDouble["Jun12_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Apr13_"))
        {
          if (dataItemDouble.Apr13_ != null) dataRowItemDouble["Apr13_"] = dataItemDouble.Apr13_; else dataRowItemDouble["Apr13_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Feb13_"))
        {
          if (dataItemDouble.Feb13_ != null) dataRowItemDouble["Feb13_"] = dataItemDouble.Feb13_; else dataRowItemDouble["Feb13_"] = DBNull.Value;
        }

        // Covered_all_12_months13_ is independent of the suffix-13 month columns around it. The
        // code writes whatever each property holds, with no cross-check.
        if (hashDouble.Contains("Covered_all_12_months13_"))
        {
          if (dataItemDouble.Covered_all_12_months13_ != null) dataRowItemDouble["Covered_all_12_months13_"] = dataItemDouble.Covered_all_12_months13_; else dataRowItemDouble["Covered_all_12_months13_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jan13_"))
        {
          if (dataItemDouble.Jan13_ != null) dataRowItemDouble["Jan13_"] = dataItemDouble.Jan13_; else dataRowItemDouble["Jan13_"] = DBNull.Value;
        }

        if (hashDouble.Contains("May12_"))
        {
          if (dataItemDouble.May12_ != null) dataRowItemDouble["May12_"] = dataItemDouble.May12_; else dataRowItemDouble["May12_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Dec12_"))
        {
          if (dataItemDouble.Dec12_ != null) dataRowItemDouble["Dec12_"] = dataItemDouble.Dec12_; else dataRowItemDouble["Dec12_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Nov12_"))
        {
          if (dataItemDouble.Nov12_ != null) dataRowItemDouble["Nov12_"] = dataItemDouble.Nov12_; else dataRowItemDouble["Nov12_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Oct12_"))
        {
          if (dataItemDouble.Oct12_ != null) dataRowItemDouble["Oct12_"] = dataItemDouble.Oct12_; else dataRowItemDouble["Oct12_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Sep12_"))
        {
          if (dataItemDouble.Sep12_ != null) dataRowItemDouble["Sep12_"] = dataItemDouble.Sep12_; else dataRowItemDouble["Sep12_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Aug12_"))
        {
          if (dataItemDouble.Aug12_ != null) dataRowItemDouble["Aug12_"] = dataItemDouble.Aug12_; else dataRowItemDouble["Aug12_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jul12_"))
        {
          if (dataItemDouble.Jul12_ != null) dataRowItemDouble["Jul12_"] = dataItemDouble.Jul12_; else dataRowItemDouble["Jul12_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Apr12_"))
        {
          if (dataItemDouble.Apr12_ != null) dataRowItemDouble["Apr12_"] = dataItemDouble.Apr12_; else dataRowItemDouble["Apr12_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Mar12_"))
        {
          if (dataItemDouble.Mar12_ != null) dataRowItemDouble["Mar12_"] = dataItemDouble.Mar12_; else dataRowItemDouble["Mar12_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Feb12_"))
        {
          if (dataItemDouble.Feb12_ != null) dataRowItemDouble["Feb12_"] = dataItemDouble.Feb12_; else dataRowItemDouble["Feb12_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_all_12_months12_"))
        {
          if (dataItemDouble.Covered_all_12_months12_ != null) dataRowItemDouble["Covered_all_12_months12_"] = dataItemDouble.Covered_all_12_months12_; else dataRowItemDouble["Covered_all_12_months12_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jan12_"))
        {
          if (dataItemDouble.Jan12_ != null) dataRowItemDouble["Jan12_"] = dataItemDouble.Jan12_; else dataRowItemDouble["Jan12_"] = DBNull.Value;
        }

        if (hashDouble.Contains("May11_"))
        {
          if (dataItemDouble.May11_ != null) dataRowItemDouble["May11_"] = dataItemDouble.May11_; else dataRowItemDouble["May11_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Dec11_"))
        {
          if (dataItemDouble.Dec11_ != null) dataRowItemDouble["Dec11_"] = dataItemDouble.Dec11_; else dataRowItemDouble["Dec11_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Nov11_"))
        {
          if (dataItemDouble.Nov11_ != null) dataRowItemDouble["Nov11_"] = dataItemDouble.Nov11_; else dataRowItemDouble["Nov11_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Oct11_"))
        {
          if (dataItemDouble.Oct11_ != null) dataRowItemDouble["Oct11_"] = dataItemDouble.Oct11_; else dataRowItemDouble["Oct11_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Sep11_"))
        {
          if (dataItemDouble.Sep11_ != null) dataRowItemDouble["Sep11_"] = dataItemDouble.Sep11_; else dataRowItemDouble["Sep11_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Aug11_"))
        {
          if (dataItemDouble.Aug11_ != null) dataRowItemDouble["Aug11_"] = dataItemDouble.Aug11_; else dataRowItemDouble["Aug11_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jul11_"))
        {
          if (dataItemDouble.Jul11_ != null) dataRowItemDouble["Jul11_"] = dataItemDouble.Jul11_; else dataRowItemDouble["Jul11_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jun11_"))
        {
          if (dataItemDouble.Jun11_ != null) dataRowItemDouble["Jun11_"] = dataItemDouble.Jun11_; else dataRowItemDouble["Jun11_"] = DBNull.Value;
        }

        if (hashDouble.Contains("May10_"))
        {
          if (dataItemDouble.May10_ != null) dataRowItemDouble["May10_"] = dataItemDouble.May10_; else dataRowItemDouble["May10_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Apr11_"))
        {
          if (dataItemDouble.Apr11_ != null) dataRowItemDouble["Apr11_"] = dataItemDouble.Apr11_; else dataRowItemDouble["Apr11_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Mar11_"))
        {
          if (dataItemDouble.Mar11_ != null) dataRowItemDouble["Mar11_"] = dataItemDouble.Mar11_; else dataRowItemDouble["Mar11_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Feb11_"))
        {
          if (dataItemDouble.Feb11_ != null) dataRowItemDouble["Feb11_"] = dataItemDouble.Feb11_; else dataRowItemDouble["Feb11_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_all_12_months11_"))
        {
          if (dataItemDouble.Covered_all_12_months11_ != null) dataRowItemDouble["Covered_all_12_months11_"] = dataItemDouble.Covered_all_12_months11_; else dataRowItemDouble["Covered_all_12_months11_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jan11_"))
        {
          if (dataItemDouble.Jan11_ != null) dataRowItemDouble["Jan11_"] = dataItemDouble.Jan11_; else dataRowItemDouble["Jan11_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Dec10_"))
        {
          if (dataItemDouble.Dec10_ != null) dataRowItemDouble["Dec10_"] = dataItemDouble.Dec10_; else dataRowItemDouble["Dec10_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Nov10_"))
        {
          if (dataItemDouble.Nov10_ != null) dataRowItemDouble["Nov10_"] = dataItemDouble.Nov10_; else dataRowItemDouble["Nov10_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Oct10_"))
        {
          if (dataItemDouble.Oct10_ != null) dataRowItemDouble["Oct10_"] = dataItemDouble.Oct10_; else dataRowItemDouble["Oct10_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Sep10_"))
        {
          if (dataItemDouble.Sep10_ != null) dataRowItemDouble["Sep10_"] = dataItemDouble.Sep10_; else dataRowItemDouble["Sep10_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Aug10_"))
        {
          if (dataItemDouble.Aug10_ != null) dataRowItemDouble["Aug10_"] = dataItemDouble.Aug10_; else dataRowItemDouble["Aug10_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jul10_"))
        {
          if (dataItemDouble.Jul10_ != null) dataRowItemDouble["Jul10_"] = dataItemDouble.Jul10_; else dataRowItemDouble["Jul10_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jun10_"))
        {
          if (dataItemDouble.Jun10_ != null) dataRowItemDouble["Jun10_"] = dataItemDouble.Jun10_; else dataRowItemDouble["Jun10_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Apr10_"))
        {
          if (dataItemDouble.Apr10_ != null) dataRowItemDouble["Apr10_"] = dataItemDouble.Apr10_; else dataRowItemDouble["Apr10_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Mar10_"))
        {
          if (dataItemDouble.Mar10_ != null) dataRowItemDouble["Mar10_"] = dataItemDouble.Mar10_; else dataRowItemDouble["Mar10_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Feb10_"))
        {
          if (dataItemDouble.Feb10_ != null) dataRowItemDouble["Feb10_"] = dataItemDouble.Feb10_; else dataRowItemDouble["Feb10_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_all_12_months10_"))
        {
          if (dataItemDouble.Covered_all_12_months10_ != null) dataRowItemDouble["Covered_all_12_months10_"] = dataItemDouble.Covered_all_12_months10_; else dataRowItemDouble["Covered_all_12_months10_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jan10_"))
        {
          if (dataItemDouble.Jan10_ != null) dataRowItemDouble["Jan10_"] = dataItemDouble.Jan10_; else dataRowItemDouble["Jan10_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Dec9_"))
        {
          if (dataItemDouble.Dec9_ != null) dataRowItemDouble["Dec9_"] = dataItemDouble.Dec9_; else dataRowItemDouble["Dec9_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Nov9_"))
        {
          if (dataItemDouble.Nov9_ != null) dataRowItemDouble["Nov9_"] = dataItemDouble.Nov9_; else dataRowItemDouble["Nov9_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Oct9_"))
        {
          if (dataItemDouble.Oct9_ != null) dataRowItemDouble["Oct9_"] = dataItemDouble.Oct9_; else dataRowItemDouble["Oct9_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Sep9_"))
        {
          if (dataItemDouble.Sep9_ != null) dataRowItemDouble["Sep9_"] = dataItemDouble.Sep9_; else dataRowItemDouble["Sep9_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Aug9_"))
        {
          if (dataItemDouble.Aug9_ != null) dataRowItemDouble["Aug9_"] = dataItemDouble.Aug9_; else dataRowItemDouble["Aug9_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jul9_"))
        {
          if (dataItemDouble.Jul9_ != null) dataRowItemDouble["Jul9_"] = dataItemDouble.Jul9_; else dataRowItemDouble["Jul9_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jun9_"))
        {
          if (dataItemDouble.Jun9_ != null) dataRowItemDouble["Jun9_"] = dataItemDouble.Jun9_; else dataRowItemDouble["Jun9_"] = DBNull.Value;
        }

        if (hashDouble.Contains("May9_"))
        {
          if (dataItemDouble.May9_ != null) dataRowItemDouble["May9_"] = dataItemDouble.May9_; else dataRowItemDouble["May9_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Apr9_"))
        {
          if (dataItemDouble.Apr9_ != null) dataRowItemDouble["Apr9_"] = dataItemDouble.Apr9_; else dataRowItemDouble["Apr9_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Mar9_"))
        {
          if (dataItemDouble.Mar9_ != null) dataRowItemDouble["Mar9_"] = dataItemDouble.Mar9_; else dataRowItemDouble["Mar9_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Feb9_"))
        {
          if (dataItemDouble.Feb9_ != null) dataRowItemDouble["Feb9_"] = dataItemDouble.Feb9_; else dataRowItemDouble["Feb9_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_all_12_months9_"))
        {
          if (dataItemDouble.Covered_all_12_months9_ != null) dataRowItemDouble["Covered_all_12_months9_"] = dataItemDouble.Covered_all_12_months9_; else dataRowItemDouble["Covered_all_12_months9_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jan9_"))
        {
          if (dataItemDouble.Jan9_ != null) dataRowItemDouble["Jan9_"] = dataItemDouble.Jan9_; else dataRowItemDouble["Jan9_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Dec8_"))
        {
          if (dataItemDouble.Dec8_ != null) dataRowItemDouble["Dec8_"] = dataItemDouble.Dec8_; else dataRowItemDouble["Dec8_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Nov8_"))
        {
          if (dataItemDouble.Nov8_ != null) dataRowItemDouble["Nov8_"] = dataItemDouble.Nov8_; else dataRowItemDouble["Nov8_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Oct8_"))
        {
          if (dataItemDouble.Oct8_ != null) dataRowItemDouble["Oct8_"] = dataItemDouble.Oct8_; else dataRowItemDouble["Oct8_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Sep8_"))
        {
          if (dataItemDouble.Sep8_ != null) dataRowItemDouble["Sep8_"] = dataItemDouble.Sep8_; else dataRowItemDouble["Sep8_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Aug8_"))
        {
          if (dataItemDouble.Aug8_ != null) dataRowItemDouble["Aug8_"] = dataItemDouble.Aug8_; else dataRowItemDouble["Aug8_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jul8_"))
        {
          if (dataItemDouble.Jul8_ != null) dataRowItemDouble["Jul8_"] = dataItemDouble.Jul8_; else dataRowItemDouble["Jul8_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jun8_"))
        {
          if (dataItemDouble.Jun8_ != null) dataRowItemDouble["Jun8_"] = dataItemDouble.Jun8_; else dataRowItemDouble["Jun8_"] = DBNull.Value;
        }

        if (hashDouble.Contains("May8_"))
        {
          if (dataItemDouble.May8_ != null) dataRowItemDouble["May8_"] = dataItemDouble.May8_; else dataRowItemDouble["May8_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Apr8_"))
        {
          if (dataItemDouble.Apr8_ != null) dataRowItemDouble["Apr8_"] = dataItemDouble.Apr8_; else dataRowItemDouble["Apr8_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Mar8_"))
        {
          if (dataItemDouble.Mar8_ != null) dataRowItemDouble["Mar8_"] = dataItemDouble.Mar8_; else dataRowItemDouble["Mar8_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Feb8_"))
        {
          if (dataItemDouble.Feb8_ != null) dataRowItemDouble["Feb8_"] = dataItemDouble.Feb8_; else dataRowItemDouble["Feb8_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_all_12_months8_"))
        {
          if (dataItemDouble.Covered_all_12_months8_ != null) dataRowItemDouble["Covered_all_12_months8_"] = dataItemDouble.Covered_all_12_months8_; else dataRowItemDouble["Covered_all_12_months8_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jan8_"))
        {
          if (dataItemDouble.Jan8_ != null) dataRowItemDouble["Jan8_"] = dataItemDouble.Jan8_; else dataRowItemDouble["Jan8_"] = DBNull.Value;
        }

        // The name parts for suffixes 13 to 8 are plain copies grouped by suffix. Each suffix's
        // first name, middle initial and last name are separate columns with separate checks.
        if (hashDouble.Contains("Covered_FirstName13_")) dataRowItemDouble["Covered_FirstName13_"] = dataItemDouble.Covered_FirstName13_;
        if (hashDouble.Contains("Covered_MiddleInitial13_")) dataRowItemDouble["Covered_MiddleInitial13_"] = dataItemDouble.Covered_MiddleInitial13_;
        if (hashDouble.Contains("Covered_LastName13_")) dataRowItemDouble["Covered_LastName13_"] = dataItemDouble.Covered_LastName13_;
        if (hashDouble.Contains("Covered_FirstName12_")) dataRowItemDouble["Covered_FirstName12_"] = dataItemDouble.Covered_FirstName12_;
        if (hashDouble.Contains("Covered_MiddleInitial12_")) dataRowItemDouble["Covered_MiddleInitial12_"] = dataItemDouble.Covered_MiddleInitial12_;
        if (hashDouble.Contains("Covered_LastName12_")) dataRowItemDouble["Covered_LastName12_"] = dataItemDouble.Covered_LastName12_;
        if (hashDouble.Contains("Covered_FirstName11_")) dataRowItemDouble["Covered_FirstName11_"] = dataItemDouble.Covered_FirstName11_;
        if (hashDouble.Contains("Covered_MiddleInitial11_")) dataRowItemDouble["Covered_MiddleInitial11_"] = dataItemDouble.Covered_MiddleInitial11_;
        if (hashDouble.Contains("Covered_LastName11_")) dataRowItemDouble["Covered_LastName11_"] = dataItemDouble.Covered_LastName11_;
        if (hashDouble.Contains("Covered_FirstName10_")) dataRowItemDouble["Covered_FirstName10_"] = dataItemDouble.Covered_FirstName10_;
        if (hashDouble.Contains("Covered_MiddleInitial10_")) dataRowItemDouble["Covered_MiddleInitial10_"] = dataItemDouble.Covered_MiddleInitial10_;
        if (hashDouble.Contains("Covered_LastName10_")) dataRowItemDouble["Covered_LastName10_"] = dataItemDouble.Covered_LastName10_;
        if (hashDouble.Contains("Covered_FirstName9_")) dataRowItemDouble["Covered_FirstName9_"] = dataItemDouble.Covered_FirstName9_;
        if (hashDouble.Contains("Covered_MiddleInitial9_")) dataRowItemDouble["Covered_MiddleInitial9_"] = dataItemDouble.Covered_MiddleInitial9_;
        if (hashDouble.Contains("Covered_LastName9_")) dataRowItemDouble["Covered_LastName9_"] = dataItemDouble.Covered_LastName9_;
        if (hashDouble.Contains("Covered_FirstName8_")) dataRowItemDouble["Covered_FirstName8_"] = dataItemDouble.Covered_FirstName8_;
        if (hashDouble.Contains("Covered_MiddleInitial8_")) dataRowItemDouble["Covered_MiddleInitial8_"] = dataItemDouble.Covered_MiddleInitial8_;
        if (hashDouble.Contains("Covered_LastName8_")) dataRowItemDouble["Covered_LastName8_"] = dataItemDouble.Covered_LastName8_;
        // The Covered_SSN_TIN values for suffixes 13, 12, 10, 8, 11 and 9 each use the _encrypt
        // split. Each of their "_enc" companion columns must be in the list whenever its base
        // column is.
        if (hashDouble.Contains("Covered_SSN_TIN13_"))
        {
          if (this._encrypt != null) { dataRowItemDouble["Covered_SSN_TIN13_"] = string.Empty; dataRowItemDouble["Covered_SSN_TIN13__enc"] = this._encrypt(dataItemDouble.Covered_SSN_TIN13_); }
          else { dataRowItemDouble["Covered_SSN_TIN13_"] = dataItemDouble.Covered_SSN_TIN13_; dataRowItemDouble["Covered_SSN_TIN13__enc"] = string.Empty; }
        }

        if (hashDouble.Contains("Covered_SSN_TIN12_"))
        {
          if (this._encrypt != null) { dataRowItemDouble["Covered_SSN_TIN12_"] = string.Empty; dataRowItemDouble["Covered_SSN_TIN12__enc"] = this._encrypt(dataItemDouble.Covered_SSN_TIN12_); }
          else { dataRowItemDouble["Covered_SSN_TIN12_"] = dataItemDouble.Covered_SSN_TIN12_; dataRowItemDouble["Covered_SSN_TIN12__enc"] = string.Empty; }
        }

        if (hashDouble.Contains("Covered_SSN_TIN10_"))
        {
          if (this._encrypt != null) { dataRowItemDouble["Covered_SSN_TIN10_"] = string.Empty; dataRowItemDouble["Covered_SSN_TIN10__enc"] = this._encrypt(dataItemDouble.Covered_SSN_TIN10_); }
          else { dataRowItemDouble["Covered_SSN_TIN10_"] = dataItemDouble.Covered_SSN_TIN10_; dataRowItemDouble["Covered_SSN_TIN10__enc"] = string.Empty; }
        }

        if (hashDouble.Contains("Covered_SSN_TIN8_"))
        {
          if (this._encrypt != null) { dataRowItemDouble["Covered_SSN_TIN8_"] = string.Empty; dataRowItemDouble["Covered_SSN_TIN8__enc"] = this._encrypt(dataItemDouble.Covered_SSN_TIN8_); }
          else { dataRowItemDouble["Covered_SSN_TIN8_"] = dataItemDouble.Covered_SSN_TIN8_; dataRowItemDouble["Covered_SSN_TIN8__enc"] = string.Empty; }
        }

        if (hashDouble.Contains("Covered_SSN_TIN11_"))
        {
          if (this._encrypt != null) { dataRowItemDouble["Covered_SSN_TIN11_"] = string.Empty; dataRowItemDouble["Covered_SSN_TIN11__enc"] = this._encrypt(dataItemDouble.Covered_SSN_TIN11_); }
          else { dataRowItemDouble["Covered_SSN_TIN11_"] = dataItemDouble.Covered_SSN_TIN11_; dataRowItemDouble["Covered_SSN_TIN11__enc"] = string.Empty; }
        }

        if (hashDouble.Contains("Covered_SSN_TIN9_"))
        {
          if (this._encrypt != null) { dataRowItemDouble["Covered_SSN_TIN9_"] = string.Empty; dataRowItemDouble["Covered_SSN_TIN9__enc"] = this._encrypt(dataItemDouble.Covered_SSN_TIN9_); }
          else { dataRowItemDouble["Covered_SSN_TIN9_"] = dataItemDouble.Covered_SSN_TIN9_; dataRowItemDouble["Covered_SSN_TIN9__enc"] = string.Empty; }
        }

        // The month values for suffixes 6 down to 1 use the null-to-DBNull pattern. Statement
        // order within a suffix is mixed, but it has no effect on the finished row.
        if (hashDouble.Contains("Dec6_"))
        {
          if (dataItemDouble.Dec6_ != null) dataRowItemDouble["Dec6_"] = dataItemDouble.Dec6_; else dataRowItemDouble["Dec6_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Oct6_"))
        {
          if (dataItemDouble.Oct6_ != null) dataRowItemDouble["Oct6_"] = dataItemDouble.Oct6_; else dataRowItemDouble["Oct6_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Sep6_"))
        {
          if (dataItemDouble.Sep6_ != null) dataRowItemDouble["Sep6_"] = dataItemDouble.Sep6_; else dataRowItemDouble["Sep6_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Aug6_"))
        {
          if (dataItemDouble.Aug6_ != null) dataRowItemDouble["Aug6_"] = dataItemDouble.Aug6_; else dataRowItemDouble["Aug6_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jul6_"))
        {
          if (dataItemDouble.Jul6_ != null) dataRowItemDouble["Jul6_"] = dataItemDouble.Jul6_; else dataRowItemDouble["Jul6_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jun6_"))
        {
          if (dataItemDouble.Jun6_ != null) dataRowItemDouble["Jun6_"] = dataItemDouble.Jun6_; else dataRowItemDouble["Jun6_"] = DBNull.Value;
        }

        if (hashDouble.Contains("May6_"))
        {
          if (dataItemDouble.May6_ != null) dataRowItemDouble["May6_"] = dataItemDouble.May6_; else dataRowItemDouble["May6_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jan6_"))
        {
          if (dataItemDouble.Jan6_ != null) dataRowItemDouble["Jan6_"] = dataItemDouble.Jan6_; else dataRowItemDouble["Jan6_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Nov6_"))
        {
          if (dataItemDouble.Nov6_ != null) dataRowItemDouble["Nov6_"] = dataItemDouble.Nov6_; else dataRowItemDouble["Nov6_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Feb6_"))
        {
          if (dataItemDouble.Feb6_ != null) dataRowItemDouble["Feb6_"] = dataItemDouble.Feb6_; else dataRowItemDouble["Feb6_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Apr6_"))
        {
          if (dataItemDouble.Apr6_ != null) dataRowItemDouble["Apr6_"] = dataItemDouble.Apr6_; else dataRowItemDouble["Apr6_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Mar6_"))
        {
          if (dataItemDouble.Mar6_ != null) dataRowItemDouble["Mar6_"] = dataItemDouble.Mar6_; else dataRowItemDouble["Mar6_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Dec5_"))
        {
          if (dataItemDouble.Dec5_ != null) dataRowItemDouble["Dec5_"] = dataItemDouble.Dec5_; else dataRowItemDouble["Dec5_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Oct5_"))
        {
          if (dataItemDouble.Oct5_ != null) dataRowItemDouble["Oct5_"] = dataItemDouble.Oct5_; else dataRowItemDouble["Oct5_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Sep5_"))
        {
          if (dataItemDouble.Sep5_ != null) dataRowItemDouble["Sep5_"] = dataItemDouble.Sep5_; else dataRowItemDouble["Sep5_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Aug5_"))
        {
          if (dataItemDouble.Aug5_ != null) dataRowItemDouble["Aug5_"] = dataItemDouble.Aug5_; else dataRowItemDouble["Aug5_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jul5_"))
        {
          if (dataItemDouble.Jul5_ != null) dataRowItemDouble["Jul5_"] = dataItemDouble.Jul5_; else dataRowItemDouble["Jul5_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jun5_"))
        {
          if (dataItemDouble.Jun5_ != null) dataRowItemDouble["Jun5_"] = dataItemDouble.Jun5_; else dataRowItemDouble["Jun5_"] = DBNull.Value;
        }

        if (hashDouble.Contains("May5_"))
        {
          if (dataItemDouble.May5_ != null) dataRowItemDouble["May5_"] = dataItemDouble.May5_; else dataRowItemDouble["May5_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jan5_"))
        {
          if (dataItemDouble.Jan5_ != null) dataRowItemDouble["Jan5_"] = dataItemDouble.Jan5_; else dataRowItemDouble["Jan5_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Nov5_"))
        {
          if (dataItemDouble.Nov5_ != null) dataRowItemDouble["Nov5_"] = dataItemDouble.Nov5_; else dataRowItemDouble["Nov5_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Feb5_"))
        {
          if (dataItemDouble.Feb5_ != null) dataRowItemDouble["Feb5_"] = dataItemDouble.Feb5_; else dataRowItemDouble["Feb5_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Apr5_"))
        {
          if (dataItemDouble.Apr5_ != null) dataRowItemDouble["Apr5_"] = dataItemDouble.Apr5_; else dataRowItemDouble["Apr5_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Mar5_"))
        {
          if (dataItemDouble.Mar5_ != null) dataRowItemDouble["Mar5_"] = dataItemDouble.Mar5_; else dataRowItemDouble["Mar5_"] = DBNull.Value;
        }

        // Covered_all_12_months6_ and Covered_all_12_months5_ are written after both suffix
        // groups' months. This changes nothing, because the row is attached to the table only
        // after every statement has run.
        if (hashDouble.Contains("Covered_all_12_months6_"))
        {
          if (dataItemDouble.Covered_all_12_months6_ != null) dataRowItemDouble["Covered_all_12_months6_"] = dataItemDouble.Covered_all_12_months6_; else dataRowItemDouble["Covered_all_12_months6_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_all_12_months5_"))
        {
          if (dataItemDouble.Covered_all_12_months5_ != null) dataRowItemDouble["Covered_all_12_months5_"] = dataItemDouble.Covered_all_12_months5_; else dataRowItemDouble["Covered_all_12_months5_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Nov4_"))
        {
          if (dataItemDouble.Nov4_ != null) dataRowItemDouble["Nov4_"] = dataItemDouble.Nov4_; else dataRowItemDouble["Nov4_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Dec4_"))
        {
          if (dataItemDouble.Dec4_ != null) dataRowItemDouble["Dec4_"] = dataItemDouble.Dec4_; else dataRowItemDouble["Dec4_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Oct4_"))
        {
          if (dataItemDouble.Oct4_ != null) dataRowItemDouble["Oct4_"] = dataItemDouble.Oct4_; else dataRowItemDouble["Oct4_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Sep4_"))
        {
          if (dataItemDouble.Sep4_ != null) dataRowItemDouble["Sep4_"] = dataItemDouble.Sep4_; else dataRowItemDouble["Sep4_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Aug4_"))
        {
          if (dataItemDouble.Aug4_ != null) dataRowItemDouble["Aug4_"] = dataItemDouble.Aug4_; else dataRowItemDouble["Aug4_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jul4_"))
        {
          if (dataItemDouble.Jul4_ != null) dataRowItemDouble["Jul4_"] = dataItemDouble.Jul4_; else dataRowItemDouble["Jul4_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jun4_"))
        {
          if (dataItemDouble.Jun4_ != null) dataRowItemDouble["Jun4_"] = dataItemDouble.Jun4_; else dataRowItemDouble["Jun4_"] = DBNull.Value;
        }

        if (hashDouble.Contains("May4_"))
        {
          if (dataItemDouble.May4_ != null) dataRowItemDouble["May4_"] = dataItemDouble.May4_; else dataRowItemDouble["May4_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jan4_"))
        {
          if (dataItemDouble.Jan4_ != null) dataRowItemDouble["Jan4_"] = dataItemDouble.Jan4_; else dataRowItemDouble["Jan4_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Feb4_"))
        {
          if (dataItemDouble.Feb4_ != null) dataRowItemDouble["Feb4_"] = dataItemDouble.Feb4_; else dataRowItemDouble["Feb4_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Apr4_"))
        {
          if (dataItemDouble.Apr4_ != null) dataRowItemDouble["Apr4_"] = dataItemDouble.Apr4_; else dataRowItemDouble["Apr4_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Mar4_"))
        {
          if (dataItemDouble.Mar4_ != null) dataRowItemDouble["Mar4_"] = dataItemDouble.Mar4_; else dataRowItemDouble["Mar4_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Dec3_"))
        {
          if (dataItemDouble.Dec3_ != null) dataRowItemDouble["Dec3_"] = dataItemDouble.Dec3_; else dataRowItemDouble["Dec3_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Oct3_"))
        {
          if (dataItemDouble.Oct3_ != null) dataRowItemDouble["Oct3_"] = dataItemDouble.Oct3_; else dataRowItemDouble["Oct3_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Sep3_"))
        {
          if (dataItemDouble.Sep3_ != null) dataRowItemDouble["Sep3_"] = dataItemDouble.Sep3_; else dataRowItemDouble["Sep3_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Aug3_"))
        {
          if (dataItemDouble.Aug3_ != null) dataRowItemDouble["Aug3_"] = dataItemDouble.Aug3_; else dataRowItemDouble["Aug3_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jul3_"))
        {
          if (dataItemDouble.Jul3_ != null) dataRowItemDouble["Jul3_"] = dataItemDouble.Jul3_; else dataRowItemDouble["Jul3_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jun3_"))
        {
          if (dataItemDouble.Jun3_ != null) dataRowItemDouble["Jun3_"] = dataItemDouble.Jun3_; else dataRowItemDouble["Jun3_"] = DBNull.Value;
        }

        if (hashDouble.Contains("May3_"))
        {
          if (dataItemDouble.May3_ != null) dataRowItemDouble["May3_"] = dataItemDouble.May3_; else dataRowItemDouble["May3_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jan3_"))
        {
          if (dataItemDouble.Jan3_ != null) dataRowItemDouble["Jan3_"] = dataItemDouble.Jan3_; else dataRowItemDouble["Jan3_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Nov3_"))
        {
          if (dataItemDouble.Nov3_ != null) dataRowItemDouble["Nov3_"] = dataItemDouble.Nov3_; else dataRowItemDouble["Nov3_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Feb3_"))
        {
          if (dataItemDouble.Feb3_ != null) dataRowItemDouble["Feb3_"] = dataItemDouble.Feb3_; else dataRowItemDouble["Feb3_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Apr3_"))
        {
          if (dataItemDouble.Apr3_ != null) dataRowItemDouble["Apr3_"] = dataItemDouble.Apr3_; else dataRowItemDouble["Apr3_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Mar3_"))
        {
          if (dataItemDouble.Mar3_ != null) dataRowItemDouble["Mar3_"] = dataItemDouble.Mar3_; else dataRowItemDouble["Mar3_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_all_12_months4_"))
        {
          if (dataItemDouble.Covered_all_12_months4_ != null) dataRowItemDouble["Covered_all_12_months4_"] = dataItemDouble.Covered_all_12_months4_; else dataRowItemDouble["Covered_all_12_months4_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_all_12_months3_"))
        {
          if (dataItemDouble.Covered_all_12_months3_ != null) dataRowItemDouble["Covered_all_12_months3_"] = dataItemDouble.Covered_all_12_months3_; else dataRowItemDouble["Covered_all_12_months3_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Dec2_"))
        {
          if (dataItemDouble.Dec2_ != null) dataRowItemDouble["Dec2_"] = dataItemDouble.Dec2_; else dataRowItemDouble["Dec2_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Oct2_"))
        {
          if (dataItemDouble.Oct2_ != null) dataRowItemDouble["Oct2_"] = dataItemDouble.Oct2_; else dataRowItemDouble["Oct2_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Sep2_"))
        {
          if (dataItemDouble.Sep2_ != null) dataRowItemDouble["Sep2_"] = dataItemDouble.Sep2_; else dataRowItemDouble["Sep2_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Aug2_"))
        {
          if (dataItemDouble.Aug2_ != null) dataRowItemDouble["Aug2_"] = dataItemDouble.Aug2_; else dataRowItemDouble["Aug2_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jul2_"))
        {
          if (dataItemDouble.Jul2_ != null) dataRowItemDouble["Jul2_"] = dataItemDouble.Jul2_; else dataRowItemDouble["Jul2_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jun2_"))
        {
          if (dataItemDouble.Jun2_ != null) dataRowItemDouble["Jun2_"] = dataItemDouble.Jun2_; else dataRowItemDouble["Jun2_"] = DBNull.Value;
        }

        if (hashDouble.Contains("May2_"))
        {
          if (dataItemDouble.May2_ != null) dataRowItemDouble["May2_"] = dataItemDouble.May2_; else dataRowItemDouble["May2_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Mar2_"))
        {
          if (dataItemDouble.Mar2_ != null) dataRowItemDouble["Mar2_"] = dataItemDouble.Mar2_; else dataRowItemDouble["Mar2_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jan2_"))
        {
          if (dataItemDouble.Jan2_ != null) dataRowItemDouble["Jan2_"] = dataItemDouble.Jan2_; else dataRowItemDouble["Jan2_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Nov2_"))
        {
          if (dataItemDouble.Nov2_ != null) dataRowItemDouble["Nov2_"] = dataItemDouble.Nov2_; else dataRowItemDouble["Nov2_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Dec1_"))
        {
          if (dataItemDouble.Dec1_ != null) dataRowItemDouble["Dec1_"] = dataItemDouble.Dec1_; else dataRowItemDouble["Dec1_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Oct1_"))
        {
          if (dataItemDouble.Oct1_ != null) dataRowItemDouble["Oct1_"] = dataItemDouble.Oct1_; else dataRowItemDouble["Oct1_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Sep1_"))
        {
          if (dataItemDouble.Sep1_ != null) dataRowItemDouble["Sep1_"] = dataItemDouble.Sep1_; else dataRowItemDouble["Sep1_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Aug1_"))
        {
          if (dataItemDouble.Aug1_ != null) dataRowItemDouble["Aug1_"] = dataItemDouble.Aug1_; else dataRowItemDouble["Aug1_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jul1_"))
        {
          if (dataItemDouble.Jul1_ != null) dataRowItemDouble["Jul1_"] = dataItemDouble.Jul1_; else dataRowItemDouble["Jul1_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jun1_"))
        {
          if (dataItemDouble.Jun1_ != null) dataRowItemDouble["Jun1_"] = dataItemDouble.Jun1_; else dataRowItemDouble["Jun1_"] = DBNull.Value;
        }

        if (hashDouble.Contains("May1_"))
        {
          if (dataItemDouble.May1_ != null) dataRowItemDouble["May1_"] = dataItemDouble.May1_; else dataRowItemDouble["May1_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Apr1_"))
        {
          if (dataItemDouble.Apr1_ != null) dataRowItemDouble["Apr1_"] = dataItemDouble.Apr1_; else dataRowItemDouble["Apr1_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Mar1_"))
        {
          if (dataItemDouble.Mar1_ != null) dataRowItemDouble["Mar1_"] = dataItemDouble.Mar1_; else dataRowItemDouble["Mar1_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Jan1_"))
        {
          if (dataItemDouble.Jan1_ != null) dataRowItemDouble["Jan1_"] = dataItemDouble.Jan1_; else dataRowItemDouble["Jan1_"] = DBNull.Value;
        }

        // Covered_all_12_months2_, Apr2_, Nov1_, Feb1_, Covered_all_12_months1_ and Feb2_ appear
        // out of sequence here. They still complete suffixes 1 and 2, and the result does not
        // depend on where they appear.
        if (hashDouble.Contains("Covered_all_12_months2_"))
        {
          if (dataItemDouble.Covered_all_12_months2_ != null) dataRowItemDouble["Covered_all_12_months2_"] = dataItemDouble.Covered_all_12_months2_; else dataRowItemDouble["Covered_all_12_months2_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Apr2_"))
        {
          if (dataItemDouble.Apr2_ != null) dataRowItemDouble["Apr2_"] = dataItemDouble.Apr2_; else dataRowItemDouble["Apr2_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Nov1_"))
        {
          if (dataItemDouble.Nov1_ != null) dataRowItemDouble["Nov1_"] = dataItemDouble.Nov1_; else dataRowItemDouble["Nov1_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Feb1_"))
        {
          if (dataItemDouble.Feb1_ != null) dataRowItemDouble["Feb1_"] = dataItemDouble.Feb1_; else dataRowItemDouble["Feb1_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_all_12_months1_"))
        {
          if (dataItemDouble.Covered_all_12_months1_ != null) dataRowItemDouble["Covered_all_12_months1_"] = dataItemDouble.Covered_all_12_months1_; else dataRowItemDouble["Covered_all_12_months1_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Feb2_"))
        {
          if (dataItemDouble.Feb2_ != null) dataRowItemDouble["Feb2_"] = dataItemDouble.Feb2_; else dataRowItemDouble["Feb2_"] = DBNull.Value;
        }

        // The dates of birth for suffixes 6 to 1 follow the same null-to-DBNull rule as those for
        // 7 to 13.
        if (hashDouble.Contains("Covered_DOB6_"))
        {
          if (dataItemDouble.Covered_DOB6_ != null) dataRowItemDouble["Covered_DOB6_"] = dataItemDouble.Covered_DOB6_; else dataRowItemDouble["Covered_DOB6_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_DOB4_"))
        {
          if (dataItemDouble.Covered_DOB4_ != null) dataRowItemDouble["Covered_DOB4_"] = dataItemDouble.Covered_DOB4_; else dataRowItemDouble["Covered_DOB4_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_DOB3_"))
        {
          if (dataItemDouble.Covered_DOB3_ != null) dataRowItemDouble["Covered_DOB3_"] = dataItemDouble.Covered_DOB3_; else dataRowItemDouble["Covered_DOB3_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_DOB2_"))
        {
          if (dataItemDouble.Covered_DOB2_ != null) dataRowItemDouble["Covered_DOB2_"] = dataItemDouble.Covered_DOB2_; else dataRowItemDouble["Covered_DOB2_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_DOB5_"))
        {
          if (dataItemDouble.Covered_DOB5_ != null) dataRowItemDouble["Covered_DOB5_"] = dataItemDouble.Covered_DOB5_; else dataRowItemDouble["Covered_DOB5_"] = DBNull.Value;
        }

        if (hashDouble.Contains("Covered_DOB1_"))
        {
          if (dataItemDouble.Covered_DOB1_ != null) dataRowItemDouble["Covered_DOB1_"] = dataItemDouble.Covered_DOB1_; else dataRowItemDouble["Covered_DOB1_"] = DBNull.Value;
        }

        // The Covered_SSN_TIN values for suffixes 6 to 1 each use the _encrypt split, with the
        // same companion-column requirement.
        if (hashDouble.Contains("Covered_SSN_TIN6_"))
        {
          if (this._encrypt != null) { dataRowItemDouble["Covered_SSN_TIN6_"] = string.Empty; dataRowItemDouble["Covered_SSN_TIN6__enc"] = this._encrypt(dataItemDouble.Covered_SSN_TIN6_); }
          else { dataRowItemDouble["Covered_SSN_TIN6_"] = dataItemDouble.Covered_SSN_TIN6_; dataRowItemDouble["Covered_SSN_TIN6__enc"] = string.Empty; }
        }

        if (hashDouble.Contains("Covered_SSN_TIN4_"))
        {
          if (this._encrypt != null) { dataRowItemDouble["Covered_SSN_TIN4_"] = string.Empty; dataRowItemDouble["Covered_SSN_TIN4__enc"] = this._encrypt(dataItemDouble.Covered_SSN_TIN4_); }
          else { dataRowItemDouble["Covered_SSN_TIN4_"] = dataItemDouble.Covered_SSN_TIN4_; dataRowItemDouble["Covered_SSN_TIN4__enc"] = string.Empty; }
        }

        if (hashDouble.Contains("Covered_SSN_TIN2_"))
        {
          if (this._encrypt != null) { dataRowItemDouble["Covered_SSN_TIN2_"] = string.Empty; dataRowItemDouble["Covered_SSN_TIN2__enc"] = this._encrypt(dataItemDouble.Covered_SSN_TIN2_); }
          else { dataRowItemDouble["Covered_SSN_TIN2_"] = dataItemDouble.Covered_SSN_TIN2_; dataRowItemDouble["Covered_SSN_TIN2__enc"] = string.Empty; }
        }

        if (hashDouble.Contains("Covered_SSN_TIN5_"))
        {
          if (this._encrypt != null) { dataRowItemDouble["Covered_SSN_TIN5_"] = string.Empty; dataRowItemDouble["Covered_SSN_TIN5__enc"] = this._encrypt(dataItemDouble.Covered_SSN_TIN5_); }
          else { dataRowItemDouble["Covered_SSN_TIN5_"] = dataItemDouble.Covered_SSN_TIN5_; dataRowItemDouble["Covered_SSN_TIN5__enc"] = string.Empty; }
        }

        if (hashDouble.Contains("Covered_SSN_TIN3_"))
        {
          if (this._encrypt != null) { dataRowItemDouble["Covered_SSN_TIN3_"] = string.Empty; dataRowItemDouble["Covered_SSN_TIN3__enc"] = this._encrypt(dataItemDouble.Covered_SSN_TIN3_); }
          else { dataRowItemDouble["Covered_SSN_TIN3_"] = dataItemDouble.Covered_SSN_TIN3_; dataRowItemDouble["Covered_SSN_TIN3__enc"] = string.Empty; }
        }

        if (hashDouble.Contains("Covered_SSN_TIN1_"))
        {
          if (this._encrypt != null) { dataRowItemDouble["Covered_SSN_TIN1_"] = string.Empty; dataRowItemDouble["Covered_SSN_TIN1__enc"] = this._encrypt(dataItemDouble.Covered_SSN_TIN1_); }
          else { dataRowItemDouble["Covered_SSN_TIN1_"] = dataItemDouble.Covered_SSN_TIN1_; dataRowItemDouble["Covered_SSN_TIN1__enc"] = string.Empty; }
        }

        // The name parts for suffixes 1 to 6 are plain copies in mixed order. As elsewhere, a name
        // column in the list with no statement here would remain DBNull.
        if (hashDouble.Contains("Covered_MiddleInitial1_")) dataRowItemDouble["Covered_MiddleInitial1_"] = dataItemDouble.Covered_MiddleInitial1_;
        if (hashDouble.Contains("Covered_LastName3_")) dataRowItemDouble["Covered_LastName3_"] = dataItemDouble.Covered_LastName3_;
        if (hashDouble.Contains("Covered_LastName2_")) dataRowItemDouble["Covered_LastName2_"] = dataItemDouble.Covered_LastName2_;
        if (hashDouble.Contains("Covered_LastName6_")) dataRowItemDouble["Covered_LastName6_"] = dataItemDouble.Covered_LastName6_;
        if (hashDouble.Contains("Covered_MiddleInitial6_")) dataRowItemDouble["Covered_MiddleInitial6_"] = dataItemDouble.Covered_MiddleInitial6_;
        if (hashDouble.Contains("Covered_FirstName6_")) dataRowItemDouble["Covered_FirstName6_"] = dataItemDouble.Covered_FirstName6_;
        if (hashDouble.Contains("Covered_FirstName5_")) dataRowItemDouble["Covered_FirstName5_"] = dataItemDouble.Covered_FirstName5_;
        if (hashDouble.Contains("Covered_MiddleInitial5_")) dataRowItemDouble["Covered_MiddleInitial5_"] = dataItemDouble.Covered_MiddleInitial5_;
        if (hashDouble.Contains("Covered_LastName5_")) dataRowItemDouble["Covered_LastName5_"] = dataItemDouble.Covered_LastName5_;
        if (hashDouble.Contains("Covered_FirstName4_")) dataRowItemDouble["Covered_FirstName4_"] = dataItemDouble.Covered_FirstName4_;
        if (hashDouble.Contains("Covered_MiddleInitial4_")) dataRowItemDouble["Covered_MiddleInitial4_"] = dataItemDouble.Covered_MiddleInitial4_;
        if (hashDouble.Contains("Covered_LastName4_")) dataRowItemDouble["Covered_LastName4_"] = dataItemDouble.Covered_LastName4_;
        if (hashDouble.Contains("Covered_FirstName3_")) dataRowItemDouble["Covered_FirstName3_"] = dataItemDouble.Covered_FirstName3_;
        if (hashDouble.Contains("Covered_MiddleInitial3_")) dataRowItemDouble["Covered_MiddleInitial3_"] = dataItemDouble.Covered_MiddleInitial3_;
        if (hashDouble.Contains("Covered_FirstName2_")) dataRowItemDouble["Covered_FirstName2_"] = dataItemDouble.Covered_FirstName2_;
        if (hashDouble.Contains("Covered_MiddleInitial2_")) dataRowItemDouble["Covered_MiddleInitial2_"] = dataItemDouble.Covered_MiddleInitial2_;
        if (hashDouble.Contains("Covered_LastName1_")) dataRowItemDouble["Covered_LastName1_"] = dataItemDouble.Covered_LastName1_;
        if (hashDouble.Contains("Covered_FirstName1_")) dataRowItemDouble["Covered_FirstName1_"] = dataItemDouble.Covered_FirstName1_;
        // Covered_individuals_ uses the null-to-DBNull pattern and is the last field written
        // before the row is attached.
        if (hashDouble.Contains("Covered_individuals_"))
        {
          if (dataItemDouble.Covered_individuals_ != null) dataRowItemDouble["Covered_individuals_"] = dataItemDouble.Covered_individuals_; else dataRowItemDouble["Covered_individuals_"] = DBNull.Value;
        }

        // The row is attached last. If anything above fails (a missing "Id" or "_enc" column, a
        // bad cast, or an exception from _encrypt), this item's row is never added. The exception
        // then leaves the method, so the partly filled table is not returned. Rows added through
        // Rows.Add have RowState Added.
        result.Rows.Add(dataRowItemDouble);
      }

      // The caller gets a table with one string-typed column per listed name and one row per item,
      // in input order. Listed columns this method does not set hold DBNull.Value.
      return result;
    }
  }
}
