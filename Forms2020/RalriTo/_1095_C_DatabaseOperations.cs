/*
 * Moves lists of form objects to and from SQL Server. Each public operation first keeps only the
 * I_1095_C items, sends them all as one table-valued parameter named @rows, and runs the SQL text
 * returned by GetSelectSql, GetInsertSql, GetUpdateSql or GetDeleteSql. SetConnection must be
 * called before any operation, because each one starts with CheckConnection. SetEncryptionMethods
 * is optional: given a decrypt delegate, reads fall back to the *_enc columns for identifiers and
 * birth dates. Select, Update and Delete rebuild the shared Id-to-object map from their input
 * first, but only Select reads rows back, matching each row's Id to an input object and copying
 * its columns onto that object in FillObjectFromDataRow. Failures during execution come back as a
 * failed DatabaseOperationResult, while errors raised before execution propagate as exceptions.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using DorbeVo;
using DorbeVo.Forms2020;
using System.Data.SqlClient;

namespace RalriTo.Forms2020
{
    [FormType("1095-C")]
    [FormYear((short)2020)]
    [DataOperations]
    public partial class _1095_C_DatabaseOperations : IDatabaseOperations
    {
        /// <summary>
        /// Kept across calls. CreateCommand opens it when it is Closed, and no code in this class
        /// closes or disposes it, so whoever supplied it is responsible for it. A null value here
        /// is what CheckConnection rejects.
        /// </summary>
        private SqlConnection _connection = null;
        /// <summary>
        /// Optional. When SetConnection hands over a null transaction, commands run without one.
        /// Otherwise every command built by CreateCommand joins this transaction, and committing or
        /// rolling back is left to the code that owns it.
        /// </summary>
        private SqlTransaction _transaction = null;
        private Func<string, string> _encrypt;
        /// <summary>
        /// When null, FillObjectFromDataRow reads only the plain columns. When set, a blank plain
        /// value for one of the protected fields makes the mapper decrypt the matching column whose
        /// name ends in _enc.
        /// </summary>
        private Func<string, string> _decrypt;

        /// <summary>
        /// Either delegate may be null, because nothing checks them here. A second call replaces
        /// both delegates. The decrypt choice applies from the next Select onward, since
        /// FillObjectFromDataRow tests _decrypt for every row.
        /// </summary>
        public void SetEncryptionMethods(Func<string, string> encrypt, Func<string, string> decrypt)
        {
            _encrypt = encrypt;
            _decrypt = decrypt;
        }

        /// <summary>
        /// Copies the connection and the transaction out of the wrapper at call time, so later
        /// changes to the wrapper's properties are not seen until SetConnection runs again. A null
        /// wrapper throws NullReferenceException here. A wrapper whose Connection is null makes
        /// every later operation fail in CheckConnection.
        /// </summary>
        public void SetConnection(IDatabaseConnection connection)
        {
            _connection = connection.Connection;
            _transaction = connection.Transaction;
        }

        public DatabaseOperationResult Select(List<object> dataItems)
        {
            // CheckConnection runs outside ExecuteData's try block, so a missing connection
            // reaches the caller as a thrown exception, not as a failed result.
            CheckConnection();
            string sql = GetSelectSql();
            // Returned rows are matched back to the items through the Id lookup.
            FillDictionary(ChangeListType(dataItems));
            // If the input holds no I_1095_C items, the command still runs with an empty @rows
            // table. Any row the SQL returns would then find no match in the empty map, and the
            // call reports failure.
            return ExecuteData(ChangeListType(dataItems), sql);
        }

        public DatabaseOperationResult Insert(List<object> dataItems)
        {
            CheckConnection();
            return ExecuteSql(ChangeListType(dataItems), GetInsertSql());
        }

        /// <summary>
        /// Rebuilds the Id map before executing. Two items sharing an Id make ToDictionary throw
        /// ArgumentException, and an item that is not IId throws InvalidCastException. In both
        /// cases nothing is sent to the server, and the exception is not turned into a failed
        /// result.
        /// </summary>
        public DatabaseOperationResult Update(List<object> dataItems)
        {
            CheckConnection();
            string sql = GetUpdateSql();
            FillDictionary(ChangeListType(dataItems));
            return ExecuteSql(ChangeListType(dataItems), sql);
        }

        /// <summary>
        /// Follows the same input rules as Update, because the map is rebuilt first: every I_1095_C
        /// item must also be IId and carry a distinct Id. The SQL then runs as a non-query and the
        /// affected-row count is not checked, so SQL that matches no rows still reports success.
        /// </summary>
        public DatabaseOperationResult Delete(List<object> dataItems)
        {
            CheckConnection();
            string sql = GetDeleteSql();
            FillDictionary(ChangeListType(dataItems));
            return ExecuteSql(ChangeListType(dataItems), sql);
        }

        /// <summary>
        /// Drops anything that is not I_1095_C, including null entries, because the is test is
        /// false for null, and keeps the rest in their original order. Example: [formA, "text",
        /// null, formB] gives [formA, formB]. A null list throws ArgumentNullException from Where.
        /// </summary>
        private List<I_1095_C> ChangeListType(List<object> objects)
        {
            return objects.Where(q => q is I_1095_C).Select(q => (I_1095_C)q).ToList();
        }

        /// <summary>
        /// Applies the same filter as ChangeListType but returns the items typed as object. A
        /// caller can use it to see which entries this class would act on. Each public operation
        /// filters its own input, so passing unfiltered lists to them is also accepted.
        /// </summary>
        public List<object> ExtractOperableItems(List<object> objects)
        {
            return objects.Where(q => q is I_1095_C).ToList();
        }

        /// <summary>
        /// Only checks that a connection object was supplied. Whether that connection is open is
        /// handled later, in CreateCommand. The Exception thrown here leaves the public methods
        /// unchanged.
        /// </summary>
        private void CheckConnection()
        {
            if (_connection == null)
                throw new Exception("SetConnection must be called before other methods");
        }

        /// <summary>
        /// Empties the shared Id map in place, so any other reference to the same dictionary object
        /// sees it empty as well.
        /// </summary>
        private void ClearDictionaries()
        {
            _IdDataObjectDict.Clear();
        }

        /// <summary>
        /// Maps each item's Id, read through a cast to IId, to the item itself. Example: items with
        /// Ids 5 and 7 give {5 → first item, 7 → second item}. The map stays in the field after the
        /// operation ends and is replaced only by the next Select, Update or Delete.
        /// </summary>
        private void FillDictionary(List<I_1095_C> dataItems)
        {
            // Clearing happens before ToDictionary runs. If the rebuild throws on a duplicate Id
            // or a failed cast, the field keeps the old, now empty dictionary, not the previous
            // call's items.
            ClearDictionaries();
            _IdDataObjectDict = dataItems.ToDictionary(x => ((IId)x).Id, x => x);
        }

        private SqlCommand CreateCommand(List<I_1095_C> dataItems, string sql)
        {
            // Only a Closed connection is opened. A connection in any other state is used as it
            // is. The connection also stays open after the command is disposed, so later
            // operations reuse it.
            if (_connection.State == ConnectionState.Closed)
                _connection.Open();
            var command = new SqlCommand();
            // A non-null transaction must belong to this same connection, or SqlClient rejects the
            // command when it runs. Likewise, if the connection has a pending local transaction
            // and this field is null, execution fails.
            if (_transaction != null)
                command.Transaction = _transaction;
            command.Connection = _connection;
            command.CommandType = CommandType.Text;
            command.CommandText = sql;
            // SQL Server receives @rows as a read-only table-valued parameter, so the SQL text can
            // read from it but cannot change its rows.
            command.Parameters.Add(new SqlParameter("@rows", SqlDbType.Structured) { Value = GetDataIntoTableValue(dataItems), TypeName = "Forms2020.1095-C_tbl" });
            return command;
        }

        /// <summary>
        /// Uses a SqlDataAdapter so that every returned row is loaded before mapping starts. Only
        /// the first result table is mapped, and any further result sets are loaded but ignored.
        /// Every exception inside the try, from server errors to mapping failures, becomes a failed
        /// result built with false, the caught exception and the SQL text. Success uses true, no
        /// exception and an empty string.
        /// </summary>
        private DatabaseOperationResult ExecuteData(List<I_1095_C> dataItems, string sql)
        {
            try
            {
                // The command and the adapter are both disposed when the block is left, even after
                // an exception. The connection they used stays open.
                using (var command = CreateCommand(dataItems, sql))
                using (var adapter = new SqlDataAdapter(command))
                {
                    var dataSet = new DataSet();
                    // Fill opens and then closes the connection itself only when it finds it
                    // closed. CreateCommand has already opened it, so it remains open here.
                    adapter.Fill(dataSet);
                    // If the SQL produces no result set, Tables[0] throws and the call reports
                    // failure. An empty first table updates nothing and reports success. Rows are
                    // applied in the order returned, so if two rows carry the same Id, the later
                    // row's values overwrite the earlier ones on the same object.
                    foreach (DataRow row in dataSet.Tables[0].Rows)
                    {
                        var dataItem = FindDataObjectUsingDataRow(row);
                        // An unknown Id stops the loop. Objects updated by earlier rows keep their
                        // new values, and later rows are not applied. Example: inputs with Ids 5
                        // and 7 and returned rows 5, 9, 7 update item 5, fail at 9, and leave item
                        // 7 untouched.
                        if (dataItem == null)
                            throw new Exception("Value not found when mapping results");
                        FillObjectFromDataRow(row, dataItem);
                    }
                }
                return new DatabaseOperationResult(true, null, "");
            }
            catch (Exception ex)
            {
                // Only the failure path passes the SQL text back; the success path passes an empty
                // string in that position.
                return new DatabaseOperationResult(false, ex, sql);
            }
        }

        private DatabaseOperationResult ExecuteSql(List<I_1095_C> dataItems, string sql)
        {
            try
            {
                using (var command = CreateCommand(dataItems, sql))
                    command.ExecuteNonQuery();
                return new DatabaseOperationResult(true, null, "");
            }
            catch (Exception ex)
            {
                return new DatabaseOperationResult(false, ex, sql);
            }
        }

        /// <summary>
        /// The unboxing cast requires the Id column to come back as bigint. An int column or a NULL
        /// Id throws InvalidCastException, and a result without an Id column throws
        /// ArgumentException. ExecuteData turns either into a failed result. An Id that is not in
        /// the map returns null, and the caller decides what that means.
        /// </summary>
        private I_1095_C FindDataObjectUsingDataRow(DataRow row)
        {
            long id = (long)row["Id"];
            return _IdDataObjectDict.ContainsKey(id) ? _IdDataObjectDict[id] : null;
        }

        /// <summary>
        /// Copies one result row onto one form object. Each property is written only when its name
        /// appears in the table type's column list, so a name missing from that list leaves the
        /// property as it was. A name that is in the list but missing from the result columns makes
        /// DataRow throw ArgumentException, which ends the Select with a failed result. Id is
        /// always written first, using the same bigint cast as the lookup.
        /// </summary>
        private void FillObjectFromDataRow(DataRow row, I_1095_C dataObject)
        {
            // Fetched once for every row, so a Select returning 1,000 rows makes 1,000 of these
            // calls. The schema and type names match those given for @rows in CreateCommand.
            var preloadedTableParameters = GetTableParameterColumnNames("Forms2020", "1095-C_tbl");
            HashSet<string> parameterNames = new HashSet<string>();
            // Copied into a HashSet, so each of the many Contains checks below is a hash lookup.
            // Duplicate names collapse into a single entry.
            foreach (var param in preloadedTableParameters) parameterNames.Add(param);
            dataObject.Id = (long)row["Id"];

            // Protected-field rule, repeated for the employee SSN and for every covered person's
            // SSN or TIN. With _decrypt set, a non-blank plain column wins. Only a null, empty or
            // whitespace plain value falls back to decrypting the _enc column. Example: plain ""
            // makes the property the decrypted _enc text, while plain "X" keeps "X" and the _enc
            // column is never read. Without _decrypt, the plain column is copied as it is, null
            // included.
            if (parameterNames.Contains("Employer_EIN_"))
            {
                if (_decrypt != null)
                {
                    // In the fallback, a NULL _enc value reaches the delegate as null, and
                    // whatever the delegate returns, null included, is stored without further
                    // checks.
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Employer_EIN_"))) { dataObject.Employer_EIN_ = row.Field<string>("Employer_EIN_"); }
                    else { dataObject.Employer_EIN_ = _decrypt(row.Field<string>("Employer_EIN__enc")); }
                }
                else { dataObject.Employer_EIN_ = row.Field<string>("Employer_EIN_"); }
            }

            // Plain string columns use Field<string>, which turns a database NULL into null. A
            // column that is present but NULL therefore clears the property instead of leaving it
            // alone.
            if (parameterNames.Contains("ALE_Name")) dataObject.ALE_Name = row.Field<string>("ALE_Name");

            if (parameterNames.Contains("ALE_Street_Addresses")) dataObject.ALE_Street_Addresses = row.Field<string>("ALE_Street_Addresses");

            if (parameterNames.Contains("Employers_address_2")) dataObject.Employers_address_2 = row.Field<string>("Employers_address_2");

            if (parameterNames.Contains("ALE_City_Town_")) dataObject.ALE_City_Town_ = row.Field<string>("ALE_City_Town_");

            if (parameterNames.Contains("ALE_State_province_")) dataObject.ALE_State_province_ = row.Field<string>("ALE_State_province_");

            if (parameterNames.Contains("ALE_ZIP_Foreign_")) dataObject.ALE_ZIP_Foreign_ = row.Field<string>("ALE_ZIP_Foreign_");

            if (parameterNames.Contains("ALE_Country_")) dataObject.ALE_Country_ = row.Field<string>("ALE_Country_");

            if (parameterNames.Contains("Employer_Tel_number_")) dataObject.Employer_Tel_number_ = row.Field<string>("Employer_Tel_number_");

            // Contact values, like the address values above them, are taken verbatim. No format
            // check, trimming or case change happens during mapping.
            if (parameterNames.Contains("Payer_email_")) dataObject.Payer_email_ = row.Field<string>("Payer_email_");

            // Same precedence as the EIN block above. The fallback column name is built by
            // appending _enc to a name that already ends in an underscore, hence the double
            // underscore.
            if (parameterNames.Contains("Employee_SSN_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Employee_SSN_"))) { dataObject.Employee_SSN_ = row.Field<string>("Employee_SSN_"); }
                    else { dataObject.Employee_SSN_ = _decrypt(row.Field<string>("Employee_SSN__enc")); }
                }
                else { dataObject.Employee_SSN_ = row.Field<string>("Employee_SSN_"); }
            }

            // Employee name and address fields are plain strings copied without change. Leading or
            // trailing whitespace in the row reaches the object exactly as stored.
            if (parameterNames.Contains("Employee_First_name_")) dataObject.Employee_First_name_ = row.Field<string>("Employee_First_name_");

            if (parameterNames.Contains("Employee_Middle_name_")) dataObject.Employee_Middle_name_ = row.Field<string>("Employee_Middle_name_");

            if (parameterNames.Contains("Employee_Last_name_")) dataObject.Employee_Last_name_ = row.Field<string>("Employee_Last_name_");

            if (parameterNames.Contains("Employees_suffix_")) dataObject.Employees_suffix_ = row.Field<string>("Employees_suffix_");

            if (parameterNames.Contains("Employee_Street_Addresses")) dataObject.Employee_Street_Addresses = row.Field<string>("Employee_Street_Addresses");

            if (parameterNames.Contains("Emploee_Street_Address2")) dataObject.Emploee_Street_Address2 = row.Field<string>("Emploee_Street_Address2");

            if (parameterNames.Contains("Employee_City_town_")) dataObject.Employee_City_town_ = row.Field<string>("Employee_City_town_");

            if (parameterNames.Contains("Employee_State_Province_")) dataObject.Employee_State_Province_ = row.Field<string>("Employee_State_Province_");

            if (parameterNames.Contains("Employee_ZIP_Foreign_Code_")) dataObject.Employee_ZIP_Foreign_Code_ = row.Field<string>("Employee_ZIP_Foreign_Code_");

            if (parameterNames.Contains("Employee_Country_")) dataObject.Employee_Country_ = row.Field<string>("Employee_Country_");

            if (parameterNames.Contains("Recipient_phone_")) dataObject.Recipient_phone_ = row.Field<string>("Recipient_phone_");

            if (parameterNames.Contains("Recipient_email_")) dataObject.Recipient_email_ = row.Field<string>("Recipient_email_");

            // Read as a string, not a number. If the result column had a numeric SQL type,
            // Field<string> would throw InvalidCastException and the Select would fail.
            if (parameterNames.Contains("Employee__Age_Jan_First_")) dataObject.Employee__Age_Jan_First_ = row.Field<string>("Employee__Age_Jan_First_");

            if (parameterNames.Contains("Plan_start_month_fmt_")) dataObject.Plan_start_month_fmt_ = row.Field<string>("Plan_start_month_fmt_");

            // The twelve-month value and the twelve monthly values are separate columns, each
            // copied on its own. Nothing here derives the months from the twelve-month value or
            // the reverse, so they can disagree on the object.
            if (parameterNames.Contains("_12months_Offer_Coverage_")) dataObject._12months_Offer_Coverage_ = row.Field<string>("_12months_Offer_Coverage_");

            if (parameterNames.Contains("Jan_Coverage_")) dataObject.Jan_Coverage_ = row.Field<string>("Jan_Coverage_");

            if (parameterNames.Contains("Feb_Coverage_")) dataObject.Feb_Coverage_ = row.Field<string>("Feb_Coverage_");

            if (parameterNames.Contains("Mar_Coverage_")) dataObject.Mar_Coverage_ = row.Field<string>("Mar_Coverage_");

            if (parameterNames.Contains("Apr_Coverage_")) dataObject.Apr_Coverage_ = row.Field<string>("Apr_Coverage_");

            if (parameterNames.Contains("May_Coverage_")) dataObject.May_Coverage_ = row.Field<string>("May_Coverage_");

            if (parameterNames.Contains("Jun_Coverage_")) dataObject.Jun_Coverage_ = row.Field<string>("Jun_Coverage_");

            if (parameterNames.Contains("Jul_Coverage_")) dataObject.Jul_Coverage_ = row.Field<string>("Jul_Coverage_");

            if (parameterNames.Contains("Aug_Coverage_")) dataObject.Aug_Coverage_ = row.Field<string>("Aug_Coverage_");

            if (parameterNames.Contains("Sept_Coverage_")) dataObject.Sept_Coverage_ = row.Field<string>("Sept_Coverage_");

            if (parameterNames.Contains("Oct_Coverage_")) dataObject.Oct_Coverage_ = row.Field<string>("Oct_Coverage_");

            if (parameterNames.Contains("Nov_Coverage_")) dataObject.Nov_Coverage_ = row.Field<string>("Nov_Coverage_");

            if (parameterNames.Contains("Dec_Coverage_")) dataObject.Dec_Coverage_ = row.Field<string>("Dec_Coverage_");

            // Contribution amounts are read as decimal?, so the result column must be decimal,
            // numeric or money, which SqlClient returns as System.Decimal, and NULL becomes null.
            // A float column returns a double and would throw InvalidCastException.
            if (parameterNames.Contains("Employee_Contr_12Months_")) dataObject.Employee_Contr_12Months_ = row.Field<decimal?>("Employee_Contr_12Months_");

            if (parameterNames.Contains("Employee_Contr_Jan_")) dataObject.Employee_Contr_Jan_ = row.Field<decimal?>("Employee_Contr_Jan_");

            if (parameterNames.Contains("Employee_Contr_Feb_")) dataObject.Employee_Contr_Feb_ = row.Field<decimal?>("Employee_Contr_Feb_");

            if (parameterNames.Contains("Employee_Contr_Mar_")) dataObject.Employee_Contr_Mar_ = row.Field<decimal?>("Employee_Contr_Mar_");

            if (parameterNames.Contains("Employee_Contr_Apr_")) dataObject.Employee_Contr_Apr_ = row.Field<decimal?>("Employee_Contr_Apr_");

            if (parameterNames.Contains("Employee_Contr_May_")) dataObject.Employee_Contr_May_ = row.Field<decimal?>("Employee_Contr_May_");

            if (parameterNames.Contains("Employee_Contr_Jun_")) dataObject.Employee_Contr_Jun_ = row.Field<decimal?>("Employee_Contr_Jun_");

            if (parameterNames.Contains("Employee_Contr_Jul_")) dataObject.Employee_Contr_Jul_ = row.Field<decimal?>("Employee_Contr_Jul_");

            if (parameterNames.Contains("Employee_Contr_Aug_")) dataObject.Employee_Contr_Aug_ = row.Field<decimal?>("Employee_Contr_Aug_");

            if (parameterNames.Contains("Employee_Contr_Sept_")) dataObject.Employee_Contr_Sept_ = row.Field<decimal?>("Employee_Contr_Sept_");

            if (parameterNames.Contains("Employee_Contr_Oct_")) dataObject.Employee_Contr_Oct_ = row.Field<decimal?>("Employee_Contr_Oct_");

            if (parameterNames.Contains("Employee_Contr_Nov_")) dataObject.Employee_Contr_Nov_ = row.Field<decimal?>("Employee_Contr_Nov_");

            if (parameterNames.Contains("Employee_Contr_Dec_")) dataObject.Employee_Contr_Dec_ = row.Field<decimal?>("Employee_Contr_Dec_");

            if (parameterNames.Contains("Safe_Habor_Other_Relieve_")) dataObject.Safe_Habor_Other_Relieve_ = row.Field<string>("Safe_Habor_Other_Relieve_");

            // The monthly Section_4980H_ values are strings, like the coverage codes, and are
            // copied on their own. Each one is guarded separately, so a table type lacking one
            // month leaves only that property untouched.
            if (parameterNames.Contains("Section_4980H_Jan_")) dataObject.Section_4980H_Jan_ = row.Field<string>("Section_4980H_Jan_");

            if (parameterNames.Contains("Section_4980H_Feb_")) dataObject.Section_4980H_Feb_ = row.Field<string>("Section_4980H_Feb_");

            if (parameterNames.Contains("Section_4980H_Mar_")) dataObject.Section_4980H_Mar_ = row.Field<string>("Section_4980H_Mar_");

            if (parameterNames.Contains("Section_4980H_Apr_")) dataObject.Section_4980H_Apr_ = row.Field<string>("Section_4980H_Apr_");

            if (parameterNames.Contains("Section_4980H_May_")) dataObject.Section_4980H_May_ = row.Field<string>("Section_4980H_May_");

            if (parameterNames.Contains("Section_4980H_Jun_")) dataObject.Section_4980H_Jun_ = row.Field<string>("Section_4980H_Jun_");

            if (parameterNames.Contains("Section_4980H_Jul_")) dataObject.Section_4980H_Jul_ = row.Field<string>("Section_4980H_Jul_");

            if (parameterNames.Contains("Section_4980H_Aug_")) dataObject.Section_4980H_Aug_ = row.Field<string>("Section_4980H_Aug_");

            if (parameterNames.Contains("Section_4980H_Sept_")) dataObject.Section_4980H_Sept_ = row.Field<string>("Section_4980H_Sept_");

            if (parameterNames.Contains("Section_4980H_Oct_")) dataObject.Section_4980H_Oct_ = row.Field<string>("Section_4980H_Oct_");

            if (parameterNames.Contains("Section_4980H_Nov_")) dataObject.Section_4980H_Nov_ = row.Field<string>("Section_4980H_Nov_");

            if (parameterNames.Contains("Section_4980H_Dec_")) dataObject.Section_4980H_Dec_ = row.Field<string>("Section_4980H_Dec_");

            // The yearly ZIP value and the twelve monthly ZIP values are independent columns. A
            // monthly value is never filled from the yearly one when it is NULL.
            if (parameterNames.Contains("ZIP_code_")) dataObject.ZIP_code_ = row.Field<string>("ZIP_code_");

            if (parameterNames.Contains("Zip_code_january_")) dataObject.Zip_code_january_ = row.Field<string>("Zip_code_january_");

            if (parameterNames.Contains("Zip_code_february_")) dataObject.Zip_code_february_ = row.Field<string>("Zip_code_february_");

            if (parameterNames.Contains("Zip_code_march_")) dataObject.Zip_code_march_ = row.Field<string>("Zip_code_march_");

            if (parameterNames.Contains("Zip_code_april_")) dataObject.Zip_code_april_ = row.Field<string>("Zip_code_april_");

            if (parameterNames.Contains("Zip_code_may_")) dataObject.Zip_code_may_ = row.Field<string>("Zip_code_may_");

            if (parameterNames.Contains("Zip_code_june_")) dataObject.Zip_code_june_ = row.Field<string>("Zip_code_june_");

            if (parameterNames.Contains("Zip_code_july_")) dataObject.Zip_code_july_ = row.Field<string>("Zip_code_july_");

            if (parameterNames.Contains("Zip_code_aug_")) dataObject.Zip_code_aug_ = row.Field<string>("Zip_code_aug_");

            if (parameterNames.Contains("Zip_code_sept_")) dataObject.Zip_code_sept_ = row.Field<string>("Zip_code_sept_");

            if (parameterNames.Contains("Zip_code_oct_")) dataObject.Zip_code_oct_ = row.Field<string>("Zip_code_oct_");

            if (parameterNames.Contains("Zip_code_nov_")) dataObject.Zip_code_nov_ = row.Field<string>("Zip_code_nov_");

            if (parameterNames.Contains("Zip_code_dec_")) dataObject.Zip_code_dec_ = row.Field<string>("Zip_code_dec_");

            // Flags are read as bool?, so a NULL column stays null on the object instead of
            // turning into false.
            if (parameterNames.Contains("Covered_individuals_")) dataObject.Covered_individuals_ = row.Field<bool?>("Covered_individuals_");

            // Covered-person slots 1 through 13 follow. Each slot has first name, middle initial,
            // last name, an SSN/TIN with the protected-field fallback, a birth date, an all-year
            // flag and twelve monthly flags. A change to the pattern of one slot has to be made in
            // all thirteen.
            if (parameterNames.Contains("Covered_FirstName1_")) dataObject.Covered_FirstName1_ = row.Field<string>("Covered_FirstName1_");

            if (parameterNames.Contains("Covered_MiddleInitial1_")) dataObject.Covered_MiddleInitial1_ = row.Field<string>("Covered_MiddleInitial1_");

            if (parameterNames.Contains("Covered_LastName1_")) dataObject.Covered_LastName1_ = row.Field<string>("Covered_LastName1_");

            if (parameterNames.Contains("Covered_SSN_TIN1_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Covered_SSN_TIN1_"))) { dataObject.Covered_SSN_TIN1_ = row.Field<string>("Covered_SSN_TIN1_"); }
                    else { dataObject.Covered_SSN_TIN1_ = _decrypt(row.Field<string>("Covered_SSN_TIN1__enc")); }
                }
                else { dataObject.Covered_SSN_TIN1_ = row.Field<string>("Covered_SSN_TIN1_"); }
            }

            // Birth dates use a different test from the strings. The plain column wins whenever it
            // is not DBNull, with no blank check because it holds a date. Otherwise the _enc
            // column is decrypted and, if the text is not blank, parsed with Convert.ToDateTime.
            // Blank decrypted text leaves the property unchanged rather than setting it to null.
            // Text that cannot be parsed throws FormatException, which fails the Select.
            if (parameterNames.Contains("Covered_DOB1_"))
            {
                if (_decrypt != null)
                {
                    // Field<DateTime?> needs a date, datetime, datetime2 or smalldatetime column.
                    // A datetimeoffset or string-typed plain column would throw
                    // InvalidCastException.
                    if (row["Covered_DOB1_"] != System.DBNull.Value) { dataObject.Covered_DOB1_ = row.Field<DateTime?>("Covered_DOB1_"); }
                    else
                    {
                        var encrypted = _decrypt(row.Field<string>("Covered_DOB1__enc"));
                        // Convert.ToDateTime parses with the current thread culture, so the same
                        // text 03/04/2001 becomes March 4 under en-US but 3 April under en-GB.
                        if (!String.IsNullOrWhiteSpace(encrypted)) { dataObject.Covered_DOB1_ = Convert.ToDateTime(encrypted); }
                    }
                }
                else { dataObject.Covered_DOB1_ = row.Field<DateTime?>("Covered_DOB1_"); }
            }

            // The all-year flag and the twelve monthly flags are stored as given. Nothing here
            // keeps them consistent, so a row may set the all-year flag while leaving every month
            // null.
            if (parameterNames.Contains("Covered_all_12_months1_")) dataObject.Covered_all_12_months1_ = row.Field<bool?>("Covered_all_12_months1_");

            // Covered-person month flags spell September as Sep, while the coverage, contribution
            // and Section_4980H_ groups use Sept. Each line must match the exact property and
            // column names.
            if (parameterNames.Contains("Jan1_")) dataObject.Jan1_ = row.Field<bool?>("Jan1_");

            if (parameterNames.Contains("Feb1_")) dataObject.Feb1_ = row.Field<bool?>("Feb1_");

            if (parameterNames.Contains("Mar1_")) dataObject.Mar1_ = row.Field<bool?>("Mar1_");

            if (parameterNames.Contains("Apr1_")) dataObject.Apr1_ = row.Field<bool?>("Apr1_");

            if (parameterNames.Contains("May1_")) dataObject.May1_ = row.Field<bool?>("May1_");

            if (parameterNames.Contains("Jun1_")) dataObject.Jun1_ = row.Field<bool?>("Jun1_");

            if (parameterNames.Contains("Jul1_")) dataObject.Jul1_ = row.Field<bool?>("Jul1_");

            if (parameterNames.Contains("Aug1_")) dataObject.Aug1_ = row.Field<bool?>("Aug1_");

            if (parameterNames.Contains("Sep1_")) dataObject.Sep1_ = row.Field<bool?>("Sep1_");

            if (parameterNames.Contains("Oct1_")) dataObject.Oct1_ = row.Field<bool?>("Oct1_");

            if (parameterNames.Contains("Nov1_")) dataObject.Nov1_ = row.Field<bool?>("Nov1_");

            if (parameterNames.Contains("Dec1_")) dataObject.Dec1_ = row.Field<bool?>("Dec1_");

            // Slot 2 repeats slot 1 with the suffix 2 on every property and column name. Slots are
            // filled independently, so slot 2 can hold data while slot 1 is empty.
            if (parameterNames.Contains("Covered_FirstName2_")) dataObject.Covered_FirstName2_ = row.Field<string>("Covered_FirstName2_");

            if (parameterNames.Contains("Covered_MiddleInitial2_")) dataObject.Covered_MiddleInitial2_ = row.Field<string>("Covered_MiddleInitial2_");

            if (parameterNames.Contains("Covered_LastName2_")) dataObject.Covered_LastName2_ = row.Field<string>("Covered_LastName2_");

            // The parameterNames check guards only the plain column name. With _decrypt set and
            // Covered_SSN_TIN2_ blank, the _enc column is read without a guard, so a result
            // lacking it throws ArgumentException and fails the Select.
            if (parameterNames.Contains("Covered_SSN_TIN2_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Covered_SSN_TIN2_"))) { dataObject.Covered_SSN_TIN2_ = row.Field<string>("Covered_SSN_TIN2_"); }
                    else { dataObject.Covered_SSN_TIN2_ = _decrypt(row.Field<string>("Covered_SSN_TIN2__enc")); }
                }
                else { dataObject.Covered_SSN_TIN2_ = row.Field<string>("Covered_SSN_TIN2_"); }
            }

            // When _decrypt is null, the _enc column for this birth date is never read, so callers
            // that read only plain columns can run SQL that returns no _enc columns at all.
            if (parameterNames.Contains("Covered_DOB2_"))
            {
                if (_decrypt != null)
                {
                    if (row["Covered_DOB2_"] != System.DBNull.Value) { dataObject.Covered_DOB2_ = row.Field<DateTime?>("Covered_DOB2_"); }
                    else
                    {
                        var encrypted = _decrypt(row.Field<string>("Covered_DOB2__enc"));
                        if (!String.IsNullOrWhiteSpace(encrypted)) { dataObject.Covered_DOB2_ = Convert.ToDateTime(encrypted); }
                    }
                }
                else { dataObject.Covered_DOB2_ = row.Field<DateTime?>("Covered_DOB2_"); }
            }

            if (parameterNames.Contains("Covered_all_12_months2_")) dataObject.Covered_all_12_months2_ = row.Field<bool?>("Covered_all_12_months2_");

            if (parameterNames.Contains("Jan2_")) dataObject.Jan2_ = row.Field<bool?>("Jan2_");

            if (parameterNames.Contains("Feb2_")) dataObject.Feb2_ = row.Field<bool?>("Feb2_");

            if (parameterNames.Contains("Mar2_")) dataObject.Mar2_ = row.Field<bool?>("Mar2_");

            if (parameterNames.Contains("Apr2_")) dataObject.Apr2_ = row.Field<bool?>("Apr2_");

            if (parameterNames.Contains("May2_")) dataObject.May2_ = row.Field<bool?>("May2_");

            if (parameterNames.Contains("Jun2_")) dataObject.Jun2_ = row.Field<bool?>("Jun2_");

            if (parameterNames.Contains("Jul2_")) dataObject.Jul2_ = row.Field<bool?>("Jul2_");

            if (parameterNames.Contains("Aug2_")) dataObject.Aug2_ = row.Field<bool?>("Aug2_");

            if (parameterNames.Contains("Sep2_")) dataObject.Sep2_ = row.Field<bool?>("Sep2_");

            if (parameterNames.Contains("Oct2_")) dataObject.Oct2_ = row.Field<bool?>("Oct2_");

            if (parameterNames.Contains("Nov2_")) dataObject.Nov2_ = row.Field<bool?>("Nov2_");

            if (parameterNames.Contains("Dec2_")) dataObject.Dec2_ = row.Field<bool?>("Dec2_");

            // A row whose slot-3 columns are all NULL sets the names, SSN/TIN and flags to null.
            // With _decrypt set, the birth date is left as it was when the decrypted _enc text is
            // blank.
            if (parameterNames.Contains("Covered_FirstName3_")) dataObject.Covered_FirstName3_ = row.Field<string>("Covered_FirstName3_");

            if (parameterNames.Contains("Covered_MiddleInitial3_")) dataObject.Covered_MiddleInitial3_ = row.Field<string>("Covered_MiddleInitial3_");

            if (parameterNames.Contains("Covered_LastName3_")) dataObject.Covered_LastName3_ = row.Field<string>("Covered_LastName3_");

            if (parameterNames.Contains("Covered_SSN_TIN3_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Covered_SSN_TIN3_"))) { dataObject.Covered_SSN_TIN3_ = row.Field<string>("Covered_SSN_TIN3_"); }
                    else { dataObject.Covered_SSN_TIN3_ = _decrypt(row.Field<string>("Covered_SSN_TIN3__enc")); }
                }
                else { dataObject.Covered_SSN_TIN3_ = row.Field<string>("Covered_SSN_TIN3_"); }
            }

            if (parameterNames.Contains("Covered_DOB3_"))
            {
                if (_decrypt != null)
                {
                    if (row["Covered_DOB3_"] != System.DBNull.Value) { dataObject.Covered_DOB3_ = row.Field<DateTime?>("Covered_DOB3_"); }
                    else
                    {
                        var encrypted = _decrypt(row.Field<string>("Covered_DOB3__enc"));
                        if (!String.IsNullOrWhiteSpace(encrypted)) { dataObject.Covered_DOB3_ = Convert.ToDateTime(encrypted); }
                    }
                }
                else { dataObject.Covered_DOB3_ = row.Field<DateTime?>("Covered_DOB3_"); }
            }

            if (parameterNames.Contains("Covered_all_12_months3_")) dataObject.Covered_all_12_months3_ = row.Field<bool?>("Covered_all_12_months3_");

            if (parameterNames.Contains("Jan3_")) dataObject.Jan3_ = row.Field<bool?>("Jan3_");

            if (parameterNames.Contains("Feb3_")) dataObject.Feb3_ = row.Field<bool?>("Feb3_");

            if (parameterNames.Contains("Mar3_")) dataObject.Mar3_ = row.Field<bool?>("Mar3_");

            if (parameterNames.Contains("Apr3_")) dataObject.Apr3_ = row.Field<bool?>("Apr3_");

            if (parameterNames.Contains("May3_")) dataObject.May3_ = row.Field<bool?>("May3_");

            if (parameterNames.Contains("Jun3_")) dataObject.Jun3_ = row.Field<bool?>("Jun3_");

            if (parameterNames.Contains("Jul3_")) dataObject.Jul3_ = row.Field<bool?>("Jul3_");

            if (parameterNames.Contains("Aug3_")) dataObject.Aug3_ = row.Field<bool?>("Aug3_");

            if (parameterNames.Contains("Sep3_")) dataObject.Sep3_ = row.Field<bool?>("Sep3_");

            if (parameterNames.Contains("Oct3_")) dataObject.Oct3_ = row.Field<bool?>("Oct3_");

            if (parameterNames.Contains("Nov3_")) dataObject.Nov3_ = row.Field<bool?>("Nov3_");

            if (parameterNames.Contains("Dec3_")) dataObject.Dec3_ = row.Field<bool?>("Dec3_");

            // Slots are written in order within one row. An exception in slot 4, such as a failed
            // date parse, leaves slots 1 to 3 already written, while the rest of slot 4, slots 5
            // to 13 and the final flags keep their earlier values.
            if (parameterNames.Contains("Covered_FirstName4_")) dataObject.Covered_FirstName4_ = row.Field<string>("Covered_FirstName4_");

            if (parameterNames.Contains("Covered_MiddleInitial4_")) dataObject.Covered_MiddleInitial4_ = row.Field<string>("Covered_MiddleInitial4_");

            if (parameterNames.Contains("Covered_LastName4_")) dataObject.Covered_LastName4_ = row.Field<string>("Covered_LastName4_");

            if (parameterNames.Contains("Covered_SSN_TIN4_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Covered_SSN_TIN4_"))) { dataObject.Covered_SSN_TIN4_ = row.Field<string>("Covered_SSN_TIN4_"); }
                    else { dataObject.Covered_SSN_TIN4_ = _decrypt(row.Field<string>("Covered_SSN_TIN4__enc")); }
                }
                else { dataObject.Covered_SSN_TIN4_ = row.Field<string>("Covered_SSN_TIN4_"); }
            }

            if (parameterNames.Contains("Covered_DOB4_"))
            {
                if (_decrypt != null)
                {
                    if (row["Covered_DOB4_"] != System.DBNull.Value) { dataObject.Covered_DOB4_ = row.Field<DateTime?>("Covered_DOB4_"); }
                    else
                    {
                        var encrypted = _decrypt(row.Field<string>("Covered_DOB4__enc"));
                        if (!String.IsNullOrWhiteSpace(encrypted)) { dataObject.Covered_DOB4_ = Convert.ToDateTime(encrypted); }
                    }
                }
                else { dataObject.Covered_DOB4_ = row.Field<DateTime?>("Covered_DOB4_"); }
            }

            if (parameterNames.Contains("Covered_all_12_months4_")) dataObject.Covered_all_12_months4_ = row.Field<bool?>("Covered_all_12_months4_");

            if (parameterNames.Contains("Jan4_")) dataObject.Jan4_ = row.Field<bool?>("Jan4_");

            if (parameterNames.Contains("Feb4_")) dataObject.Feb4_ = row.Field<bool?>("Feb4_");

            if (parameterNames.Contains("Mar4_")) dataObject.Mar4_ = row.Field<bool?>("Mar4_");

            if (parameterNames.Contains("Apr4_")) dataObject.Apr4_ = row.Field<bool?>("Apr4_");

            if (parameterNames.Contains("May4_")) dataObject.May4_ = row.Field<bool?>("May4_");

            if (parameterNames.Contains("Jun4_")) dataObject.Jun4_ = row.Field<bool?>("Jun4_");

            if (parameterNames.Contains("Jul4_")) dataObject.Jul4_ = row.Field<bool?>("Jul4_");

            if (parameterNames.Contains("Aug4_")) dataObject.Aug4_ = row.Field<bool?>("Aug4_");

            if (parameterNames.Contains("Sep4_")) dataObject.Sep4_ = row.Field<bool?>("Sep4_");

            if (parameterNames.Contains("Oct4_")) dataObject.Oct4_ = row.Field<bool?>("Oct4_");

            if (parameterNames.Contains("Nov4_")) dataObject.Nov4_ = row.Field<bool?>("Nov4_");

            if (parameterNames.Contains("Dec4_")) dataObject.Dec4_ = row.Field<bool?>("Dec4_");

            // Because each write is guarded separately, a table type that defines only some slot-5
            // columns, for example the names but not the flags, fills those properties and leaves
            // the rest as they were.
            if (parameterNames.Contains("Covered_FirstName5_")) dataObject.Covered_FirstName5_ = row.Field<string>("Covered_FirstName5_");

            if (parameterNames.Contains("Covered_MiddleInitial5_")) dataObject.Covered_MiddleInitial5_ = row.Field<string>("Covered_MiddleInitial5_");

            if (parameterNames.Contains("Covered_LastName5_")) dataObject.Covered_LastName5_ = row.Field<string>("Covered_LastName5_");

            if (parameterNames.Contains("Covered_SSN_TIN5_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Covered_SSN_TIN5_"))) { dataObject.Covered_SSN_TIN5_ = row.Field<string>("Covered_SSN_TIN5_"); }
                    else { dataObject.Covered_SSN_TIN5_ = _decrypt(row.Field<string>("Covered_SSN_TIN5__enc")); }
                }
                else { dataObject.Covered_SSN_TIN5_ = row.Field<string>("Covered_SSN_TIN5_"); }
            }

            if (parameterNames.Contains("Covered_DOB5_"))
            {
                if (_decrypt != null)
                {
                    // Comparing with DBNull.Value checks against the single instance DataRow uses
                    // for NULL, so this test is the NULL check for the plain date column.
                    if (row["Covered_DOB5_"] != System.DBNull.Value) { dataObject.Covered_DOB5_ = row.Field<DateTime?>("Covered_DOB5_"); }
                    else
                    {
                        var encrypted = _decrypt(row.Field<string>("Covered_DOB5__enc"));
                        if (!String.IsNullOrWhiteSpace(encrypted)) { dataObject.Covered_DOB5_ = Convert.ToDateTime(encrypted); }
                    }
                }
                else { dataObject.Covered_DOB5_ = row.Field<DateTime?>("Covered_DOB5_"); }
            }

            if (parameterNames.Contains("Covered_all_12_months5_")) dataObject.Covered_all_12_months5_ = row.Field<bool?>("Covered_all_12_months5_");

            if (parameterNames.Contains("Jan5_")) dataObject.Jan5_ = row.Field<bool?>("Jan5_");

            if (parameterNames.Contains("Feb5_")) dataObject.Feb5_ = row.Field<bool?>("Feb5_");

            if (parameterNames.Contains("Mar5_")) dataObject.Mar5_ = row.Field<bool?>("Mar5_");

            if (parameterNames.Contains("Apr5_")) dataObject.Apr5_ = row.Field<bool?>("Apr5_");

            if (parameterNames.Contains("May5_")) dataObject.May5_ = row.Field<bool?>("May5_");

            if (parameterNames.Contains("Jun5_")) dataObject.Jun5_ = row.Field<bool?>("Jun5_");

            if (parameterNames.Contains("Jul5_")) dataObject.Jul5_ = row.Field<bool?>("Jul5_");

            if (parameterNames.Contains("Aug5_")) dataObject.Aug5_ = row.Field<bool?>("Aug5_");

            if (parameterNames.Contains("Sep5_")) dataObject.Sep5_ = row.Field<bool?>("Sep5_");

            if (parameterNames.Contains("Oct5_")) dataObject.Oct5_ = row.Field<bool?>("Oct5_");

            if (parameterNames.Contains("Nov5_")) dataObject.Nov5_ = row.Field<bool?>("Nov5_");

            if (parameterNames.Contains("Dec5_")) dataObject.Dec5_ = row.Field<bool?>("Dec5_");

            // Middle initials are copied as whole strings. Nothing here limits them to one
            // character or checks any name field for content.
            if (parameterNames.Contains("Covered_FirstName6_")) dataObject.Covered_FirstName6_ = row.Field<string>("Covered_FirstName6_");

            if (parameterNames.Contains("Covered_MiddleInitial6_")) dataObject.Covered_MiddleInitial6_ = row.Field<string>("Covered_MiddleInitial6_");

            if (parameterNames.Contains("Covered_LastName6_")) dataObject.Covered_LastName6_ = row.Field<string>("Covered_LastName6_");

            if (parameterNames.Contains("Covered_SSN_TIN6_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Covered_SSN_TIN6_"))) { dataObject.Covered_SSN_TIN6_ = row.Field<string>("Covered_SSN_TIN6_"); }
                    else { dataObject.Covered_SSN_TIN6_ = _decrypt(row.Field<string>("Covered_SSN_TIN6__enc")); }
                }
                else { dataObject.Covered_SSN_TIN6_ = row.Field<string>("Covered_SSN_TIN6_"); }
            }

            if (parameterNames.Contains("Covered_DOB6_"))
            {
                if (_decrypt != null)
                {
                    // A plain date that is present wins even when the _enc column also holds a
                    // value, and the two are never compared.
                    if (row["Covered_DOB6_"] != System.DBNull.Value) { dataObject.Covered_DOB6_ = row.Field<DateTime?>("Covered_DOB6_"); }
                    else
                    {
                        var encrypted = _decrypt(row.Field<string>("Covered_DOB6__enc"));
                        if (!String.IsNullOrWhiteSpace(encrypted)) { dataObject.Covered_DOB6_ = Convert.ToDateTime(encrypted); }
                    }
                }
                else { dataObject.Covered_DOB6_ = row.Field<DateTime?>("Covered_DOB6_"); }
            }

            if (parameterNames.Contains("Covered_all_12_months6_")) dataObject.Covered_all_12_months6_ = row.Field<bool?>("Covered_all_12_months6_");

            if (parameterNames.Contains("Jan6_")) dataObject.Jan6_ = row.Field<bool?>("Jan6_");

            if (parameterNames.Contains("Feb6_")) dataObject.Feb6_ = row.Field<bool?>("Feb6_");

            if (parameterNames.Contains("Mar6_")) dataObject.Mar6_ = row.Field<bool?>("Mar6_");

            if (parameterNames.Contains("Apr6_")) dataObject.Apr6_ = row.Field<bool?>("Apr6_");

            if (parameterNames.Contains("May6_")) dataObject.May6_ = row.Field<bool?>("May6_");

            if (parameterNames.Contains("Jun6_")) dataObject.Jun6_ = row.Field<bool?>("Jun6_");

            if (parameterNames.Contains("Jul6_")) dataObject.Jul6_ = row.Field<bool?>("Jul6_");

            if (parameterNames.Contains("Aug6_")) dataObject.Aug6_ = row.Field<bool?>("Aug6_");

            if (parameterNames.Contains("Sep6_")) dataObject.Sep6_ = row.Field<bool?>("Sep6_");

            if (parameterNames.Contains("Oct6_")) dataObject.Oct6_ = row.Field<bool?>("Oct6_");

            if (parameterNames.Contains("Nov6_")) dataObject.Nov6_ = row.Field<bool?>("Nov6_");

            if (parameterNames.Contains("Dec6_")) dataObject.Dec6_ = row.Field<bool?>("Dec6_");

            // Month flags need a bit column. A tinyint holding 0 or 1 comes back as a byte, and
            // Field<bool?> would throw InvalidCastException on it.
            if (parameterNames.Contains("Covered_FirstName7_")) dataObject.Covered_FirstName7_ = row.Field<string>("Covered_FirstName7_");

            if (parameterNames.Contains("Covered_MiddleInitial7_")) dataObject.Covered_MiddleInitial7_ = row.Field<string>("Covered_MiddleInitial7_");

            if (parameterNames.Contains("Covered_LastName7_")) dataObject.Covered_LastName7_ = row.Field<string>("Covered_LastName7_");

            if (parameterNames.Contains("Covered_SSN_TIN7_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Covered_SSN_TIN7_"))) { dataObject.Covered_SSN_TIN7_ = row.Field<string>("Covered_SSN_TIN7_"); }
                    else { dataObject.Covered_SSN_TIN7_ = _decrypt(row.Field<string>("Covered_SSN_TIN7__enc")); }
                }
                else { dataObject.Covered_SSN_TIN7_ = row.Field<string>("Covered_SSN_TIN7_"); }
            }

            if (parameterNames.Contains("Covered_DOB7_"))
            {
                if (_decrypt != null)
                {
                    if (row["Covered_DOB7_"] != System.DBNull.Value) { dataObject.Covered_DOB7_ = row.Field<DateTime?>("Covered_DOB7_"); }
                    else
                    {
                        var encrypted = _decrypt(row.Field<string>("Covered_DOB7__enc"));
                        if (!String.IsNullOrWhiteSpace(encrypted)) { dataObject.Covered_DOB7_ = Convert.ToDateTime(encrypted); }
                    }
                }
                else { dataObject.Covered_DOB7_ = row.Field<DateTime?>("Covered_DOB7_"); }
            }

            if (parameterNames.Contains("Covered_all_12_months7_")) dataObject.Covered_all_12_months7_ = row.Field<bool?>("Covered_all_12_months7_");

            if (parameterNames.Contains("Jan7_")) dataObject.Jan7_ = row.Field<bool?>("Jan7_");

            if (parameterNames.Contains("Feb7_")) dataObject.Feb7_ = row.Field<bool?>("Feb7_");

            if (parameterNames.Contains("Mar7_")) dataObject.Mar7_ = row.Field<bool?>("Mar7_");

            if (parameterNames.Contains("Apr7_")) dataObject.Apr7_ = row.Field<bool?>("Apr7_");

            if (parameterNames.Contains("May7_")) dataObject.May7_ = row.Field<bool?>("May7_");

            if (parameterNames.Contains("Jun7_")) dataObject.Jun7_ = row.Field<bool?>("Jun7_");

            if (parameterNames.Contains("Jul7_")) dataObject.Jul7_ = row.Field<bool?>("Jul7_");

            if (parameterNames.Contains("Aug7_")) dataObject.Aug7_ = row.Field<bool?>("Aug7_");

            if (parameterNames.Contains("Sep7_")) dataObject.Sep7_ = row.Field<bool?>("Sep7_");

            if (parameterNames.Contains("Oct7_")) dataObject.Oct7_ = row.Field<bool?>("Oct7_");

            if (parameterNames.Contains("Nov7_")) dataObject.Nov7_ = row.Field<bool?>("Nov7_");

            if (parameterNames.Contains("Dec7_")) dataObject.Dec7_ = row.Field<bool?>("Dec7_");

            // Property and column names carry the slot number exactly, including inside the _enc
            // column names. Copying a block to make another slot means changing every number in
            // it.
            if (parameterNames.Contains("Covered_FirstName8_")) dataObject.Covered_FirstName8_ = row.Field<string>("Covered_FirstName8_");

            if (parameterNames.Contains("Covered_MiddleInitial8_")) dataObject.Covered_MiddleInitial8_ = row.Field<string>("Covered_MiddleInitial8_");

            if (parameterNames.Contains("Covered_LastName8_")) dataObject.Covered_LastName8_ = row.Field<string>("Covered_LastName8_");

            if (parameterNames.Contains("Covered_SSN_TIN8_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Covered_SSN_TIN8_"))) { dataObject.Covered_SSN_TIN8_ = row.Field<string>("Covered_SSN_TIN8_"); }
                    else { dataObject.Covered_SSN_TIN8_ = _decrypt(row.Field<string>("Covered_SSN_TIN8__enc")); }
                }
                else { dataObject.Covered_SSN_TIN8_ = row.Field<string>("Covered_SSN_TIN8_"); }
            }

            if (parameterNames.Contains("Covered_DOB8_"))
            {
                if (_decrypt != null)
                {
                    if (row["Covered_DOB8_"] != System.DBNull.Value) { dataObject.Covered_DOB8_ = row.Field<DateTime?>("Covered_DOB8_"); }
                    else
                    {
                        var encrypted = _decrypt(row.Field<string>("Covered_DOB8__enc"));
                        if (!String.IsNullOrWhiteSpace(encrypted)) { dataObject.Covered_DOB8_ = Convert.ToDateTime(encrypted); }
                    }
                }
                else { dataObject.Covered_DOB8_ = row.Field<DateTime?>("Covered_DOB8_"); }
            }

            if (parameterNames.Contains("Covered_all_12_months8_")) dataObject.Covered_all_12_months8_ = row.Field<bool?>("Covered_all_12_months8_");

            if (parameterNames.Contains("Jan8_")) dataObject.Jan8_ = row.Field<bool?>("Jan8_");

            if (parameterNames.Contains("Feb8_")) dataObject.Feb8_ = row.Field<bool?>("Feb8_");

            if (parameterNames.Contains("Mar8_")) dataObject.Mar8_ = row.Field<bool?>("Mar8_");

            if (parameterNames.Contains("Apr8_")) dataObject.Apr8_ = row.Field<bool?>("Apr8_");

            if (parameterNames.Contains("May8_")) dataObject.May8_ = row.Field<bool?>("May8_");

            if (parameterNames.Contains("Jun8_")) dataObject.Jun8_ = row.Field<bool?>("Jun8_");

            if (parameterNames.Contains("Jul8_")) dataObject.Jul8_ = row.Field<bool?>("Jul8_");

            if (parameterNames.Contains("Aug8_")) dataObject.Aug8_ = row.Field<bool?>("Aug8_");

            if (parameterNames.Contains("Sep8_")) dataObject.Sep8_ = row.Field<bool?>("Sep8_");

            if (parameterNames.Contains("Oct8_")) dataObject.Oct8_ = row.Field<bool?>("Oct8_");

            if (parameterNames.Contains("Nov8_")) dataObject.Nov8_ = row.Field<bool?>("Nov8_");

            if (parameterNames.Contains("Dec8_")) dataObject.Dec8_ = row.Field<bool?>("Dec8_");

            // With _decrypt set and every plain value blank, one row can call the delegate up to
            // 28 times: once for the EIN, once for the employee SSN, thirteen times for covered
            // SSN/TIN values and thirteen times for birth dates.
            if (parameterNames.Contains("Covered_FirstName9_")) dataObject.Covered_FirstName9_ = row.Field<string>("Covered_FirstName9_");

            if (parameterNames.Contains("Covered_MiddleInitial9_")) dataObject.Covered_MiddleInitial9_ = row.Field<string>("Covered_MiddleInitial9_");

            if (parameterNames.Contains("Covered_LastName9_")) dataObject.Covered_LastName9_ = row.Field<string>("Covered_LastName9_");

            if (parameterNames.Contains("Covered_SSN_TIN9_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Covered_SSN_TIN9_"))) { dataObject.Covered_SSN_TIN9_ = row.Field<string>("Covered_SSN_TIN9_"); }
                    else { dataObject.Covered_SSN_TIN9_ = _decrypt(row.Field<string>("Covered_SSN_TIN9__enc")); }
                }
                else { dataObject.Covered_SSN_TIN9_ = row.Field<string>("Covered_SSN_TIN9_"); }
            }

            if (parameterNames.Contains("Covered_DOB9_"))
            {
                if (_decrypt != null)
                {
                    if (row["Covered_DOB9_"] != System.DBNull.Value) { dataObject.Covered_DOB9_ = row.Field<DateTime?>("Covered_DOB9_"); }
                    else
                    {
                        var encrypted = _decrypt(row.Field<string>("Covered_DOB9__enc"));
                        if (!String.IsNullOrWhiteSpace(encrypted)) { dataObject.Covered_DOB9_ = Convert.ToDateTime(encrypted); }
                    }
                }
                else { dataObject.Covered_DOB9_ = row.Field<DateTime?>("Covered_DOB9_"); }
            }

            if (parameterNames.Contains("Covered_all_12_months9_")) dataObject.Covered_all_12_months9_ = row.Field<bool?>("Covered_all_12_months9_");

            if (parameterNames.Contains("Jan9_")) dataObject.Jan9_ = row.Field<bool?>("Jan9_");

            if (parameterNames.Contains("Feb9_")) dataObject.Feb9_ = row.Field<bool?>("Feb9_");

            if (parameterNames.Contains("Mar9_")) dataObject.Mar9_ = row.Field<bool?>("Mar9_");

            if (parameterNames.Contains("Apr9_")) dataObject.Apr9_ = row.Field<bool?>("Apr9_");

            if (parameterNames.Contains("May9_")) dataObject.May9_ = row.Field<bool?>("May9_");

            if (parameterNames.Contains("Jun9_")) dataObject.Jun9_ = row.Field<bool?>("Jun9_");

            if (parameterNames.Contains("Jul9_")) dataObject.Jul9_ = row.Field<bool?>("Jul9_");

            if (parameterNames.Contains("Aug9_")) dataObject.Aug9_ = row.Field<bool?>("Aug9_");

            if (parameterNames.Contains("Sep9_")) dataObject.Sep9_ = row.Field<bool?>("Sep9_");

            if (parameterNames.Contains("Oct9_")) dataObject.Oct9_ = row.Field<bool?>("Oct9_");

            if (parameterNames.Contains("Nov9_")) dataObject.Nov9_ = row.Field<bool?>("Nov9_");

            if (parameterNames.Contains("Dec9_")) dataObject.Dec9_ = row.Field<bool?>("Dec9_");

            // Exceptions thrown by the _decrypt delegate, for example on malformed cipher text,
            // are handled like mapping errors: ExecuteData catches them and the Select fails
            // part-way through the rows.
            if (parameterNames.Contains("Covered_FirstName10_")) dataObject.Covered_FirstName10_ = row.Field<string>("Covered_FirstName10_");

            if (parameterNames.Contains("Covered_MiddleInitial10_")) dataObject.Covered_MiddleInitial10_ = row.Field<string>("Covered_MiddleInitial10_");

            if (parameterNames.Contains("Covered_LastName10_")) dataObject.Covered_LastName10_ = row.Field<string>("Covered_LastName10_");

            if (parameterNames.Contains("Covered_SSN_TIN10_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Covered_SSN_TIN10_"))) { dataObject.Covered_SSN_TIN10_ = row.Field<string>("Covered_SSN_TIN10_"); }
                    else { dataObject.Covered_SSN_TIN10_ = _decrypt(row.Field<string>("Covered_SSN_TIN10__enc")); }
                }
                else { dataObject.Covered_SSN_TIN10_ = row.Field<string>("Covered_SSN_TIN10_"); }
            }

            if (parameterNames.Contains("Covered_DOB10_"))
            {
                if (_decrypt != null)
                {
                    if (row["Covered_DOB10_"] != System.DBNull.Value) { dataObject.Covered_DOB10_ = row.Field<DateTime?>("Covered_DOB10_"); }
                    else
                    {
                        var encrypted = _decrypt(row.Field<string>("Covered_DOB10__enc"));
                        if (!String.IsNullOrWhiteSpace(encrypted)) { dataObject.Covered_DOB10_ = Convert.ToDateTime(encrypted); }
                    }
                }
                else { dataObject.Covered_DOB10_ = row.Field<DateTime?>("Covered_DOB10_"); }
            }

            if (parameterNames.Contains("Covered_all_12_months10_")) dataObject.Covered_all_12_months10_ = row.Field<bool?>("Covered_all_12_months10_");

            if (parameterNames.Contains("Jan10_")) dataObject.Jan10_ = row.Field<bool?>("Jan10_");

            if (parameterNames.Contains("Feb10_")) dataObject.Feb10_ = row.Field<bool?>("Feb10_");

            if (parameterNames.Contains("Mar10_")) dataObject.Mar10_ = row.Field<bool?>("Mar10_");

            if (parameterNames.Contains("Apr10_")) dataObject.Apr10_ = row.Field<bool?>("Apr10_");

            if (parameterNames.Contains("May10_")) dataObject.May10_ = row.Field<bool?>("May10_");

            if (parameterNames.Contains("Jun10_")) dataObject.Jun10_ = row.Field<bool?>("Jun10_");

            if (parameterNames.Contains("Jul10_")) dataObject.Jul10_ = row.Field<bool?>("Jul10_");

            if (parameterNames.Contains("Aug10_")) dataObject.Aug10_ = row.Field<bool?>("Aug10_");

            if (parameterNames.Contains("Sep10_")) dataObject.Sep10_ = row.Field<bool?>("Sep10_");

            if (parameterNames.Contains("Oct10_")) dataObject.Oct10_ = row.Field<bool?>("Oct10_");

            if (parameterNames.Contains("Nov10_")) dataObject.Nov10_ = row.Field<bool?>("Nov10_");

            if (parameterNames.Contains("Dec10_")) dataObject.Dec10_ = row.Field<bool?>("Dec10_");

            // Nothing ties a slot's flags to its name fields. A slot with an empty name but
            // monthly flags set is copied just the same.
            if (parameterNames.Contains("Covered_FirstName11_")) dataObject.Covered_FirstName11_ = row.Field<string>("Covered_FirstName11_");

            if (parameterNames.Contains("Covered_MiddleInitial11_")) dataObject.Covered_MiddleInitial11_ = row.Field<string>("Covered_MiddleInitial11_");

            if (parameterNames.Contains("Covered_LastName11_")) dataObject.Covered_LastName11_ = row.Field<string>("Covered_LastName11_");

            if (parameterNames.Contains("Covered_SSN_TIN11_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Covered_SSN_TIN11_"))) { dataObject.Covered_SSN_TIN11_ = row.Field<string>("Covered_SSN_TIN11_"); }
                    else { dataObject.Covered_SSN_TIN11_ = _decrypt(row.Field<string>("Covered_SSN_TIN11__enc")); }
                }
                else { dataObject.Covered_SSN_TIN11_ = row.Field<string>("Covered_SSN_TIN11_"); }
            }

            if (parameterNames.Contains("Covered_DOB11_"))
            {
                if (_decrypt != null)
                {
                    if (row["Covered_DOB11_"] != System.DBNull.Value) { dataObject.Covered_DOB11_ = row.Field<DateTime?>("Covered_DOB11_"); }
                    else
                    {
                        var encrypted = _decrypt(row.Field<string>("Covered_DOB11__enc"));
                        if (!String.IsNullOrWhiteSpace(encrypted)) { dataObject.Covered_DOB11_ = Convert.ToDateTime(encrypted); }
                    }
                }
                else { dataObject.Covered_DOB11_ = row.Field<DateTime?>("Covered_DOB11_"); }
            }

            if (parameterNames.Contains("Covered_all_12_months11_")) dataObject.Covered_all_12_months11_ = row.Field<bool?>("Covered_all_12_months11_");

            if (parameterNames.Contains("Jan11_")) dataObject.Jan11_ = row.Field<bool?>("Jan11_");

            if (parameterNames.Contains("Feb11_")) dataObject.Feb11_ = row.Field<bool?>("Feb11_");

            if (parameterNames.Contains("Mar11_")) dataObject.Mar11_ = row.Field<bool?>("Mar11_");

            if (parameterNames.Contains("Apr11_")) dataObject.Apr11_ = row.Field<bool?>("Apr11_");

            if (parameterNames.Contains("May11_")) dataObject.May11_ = row.Field<bool?>("May11_");

            if (parameterNames.Contains("Jun11_")) dataObject.Jun11_ = row.Field<bool?>("Jun11_");

            if (parameterNames.Contains("Jul11_")) dataObject.Jul11_ = row.Field<bool?>("Jul11_");

            if (parameterNames.Contains("Aug11_")) dataObject.Aug11_ = row.Field<bool?>("Aug11_");

            if (parameterNames.Contains("Sep11_")) dataObject.Sep11_ = row.Field<bool?>("Sep11_");

            if (parameterNames.Contains("Oct11_")) dataObject.Oct11_ = row.Field<bool?>("Oct11_");

            if (parameterNames.Contains("Nov11_")) dataObject.Nov11_ = row.Field<bool?>("Nov11_");

            if (parameterNames.Contains("Dec11_")) dataObject.Dec11_ = row.Field<bool?>("Dec11_");

            if (parameterNames.Contains("Covered_FirstName12_")) dataObject.Covered_FirstName12_ = row.Field<string>("Covered_FirstName12_");

            if (parameterNames.Contains("Covered_MiddleInitial12_")) dataObject.Covered_MiddleInitial12_ = row.Field<string>("Covered_MiddleInitial12_");

            if (parameterNames.Contains("Covered_LastName12_")) dataObject.Covered_LastName12_ = row.Field<string>("Covered_LastName12_");

            if (parameterNames.Contains("Covered_SSN_TIN12_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Covered_SSN_TIN12_"))) { dataObject.Covered_SSN_TIN12_ = row.Field<string>("Covered_SSN_TIN12_"); }
                    else { dataObject.Covered_SSN_TIN12_ = _decrypt(row.Field<string>("Covered_SSN_TIN12__enc")); }
                }
                else { dataObject.Covered_SSN_TIN12_ = row.Field<string>("Covered_SSN_TIN12_"); }
            }

            if (parameterNames.Contains("Covered_DOB12_"))
            {
                if (_decrypt != null)
                {
                    if (row["Covered_DOB12_"] != System.DBNull.Value) { dataObject.Covered_DOB12_ = row.Field<DateTime?>("Covered_DOB12_"); }
                    else
                    {
                        var encrypted = _decrypt(row.Field<string>("Covered_DOB12__enc"));
                        // Date text is parsed only on the encrypted fallback path. Plain dates
                        // arrive already typed, so culture settings affect only values read from
                        // _enc columns.
                        if (!String.IsNullOrWhiteSpace(encrypted)) { dataObject.Covered_DOB12_ = Convert.ToDateTime(encrypted); }
                    }
                }
                else { dataObject.Covered_DOB12_ = row.Field<DateTime?>("Covered_DOB12_"); }
            }

            if (parameterNames.Contains("Covered_all_12_months12_")) dataObject.Covered_all_12_months12_ = row.Field<bool?>("Covered_all_12_months12_");

            if (parameterNames.Contains("Jan12_")) dataObject.Jan12_ = row.Field<bool?>("Jan12_");

            if (parameterNames.Contains("Feb12_")) dataObject.Feb12_ = row.Field<bool?>("Feb12_");

            if (parameterNames.Contains("Mar12_")) dataObject.Mar12_ = row.Field<bool?>("Mar12_");

            if (parameterNames.Contains("Apr12_")) dataObject.Apr12_ = row.Field<bool?>("Apr12_");

            if (parameterNames.Contains("May12_")) dataObject.May12_ = row.Field<bool?>("May12_");

            if (parameterNames.Contains("Jun12_")) dataObject.Jun12_ = row.Field<bool?>("Jun12_");

            if (parameterNames.Contains("Jul12_")) dataObject.Jul12_ = row.Field<bool?>("Jul12_");

            if (parameterNames.Contains("Aug12_")) dataObject.Aug12_ = row.Field<bool?>("Aug12_");

            if (parameterNames.Contains("Sep12_")) dataObject.Sep12_ = row.Field<bool?>("Sep12_");

            if (parameterNames.Contains("Oct12_")) dataObject.Oct12_ = row.Field<bool?>("Oct12_");

            if (parameterNames.Contains("Nov12_")) dataObject.Nov12_ = row.Field<bool?>("Nov12_");

            if (parameterNames.Contains("Dec12_")) dataObject.Dec12_ = row.Field<bool?>("Dec12_");

            // Slot 13 is the last covered-person slot mapped. Any further columns in the table
            // type or the result are ignored, as is every column whose name is not tested in this
            // method.
            if (parameterNames.Contains("Covered_FirstName13_")) dataObject.Covered_FirstName13_ = row.Field<string>("Covered_FirstName13_");

            if (parameterNames.Contains("Covered_MiddleInitial13_")) dataObject.Covered_MiddleInitial13_ = row.Field<string>("Covered_MiddleInitial13_");

            if (parameterNames.Contains("Covered_LastName13_")) dataObject.Covered_LastName13_ = row.Field<string>("Covered_LastName13_");

            if (parameterNames.Contains("Covered_SSN_TIN13_"))
            {
                if (_decrypt != null)
                {
                    if (!String.IsNullOrWhiteSpace(row.Field<string>("Covered_SSN_TIN13_"))) { dataObject.Covered_SSN_TIN13_ = row.Field<string>("Covered_SSN_TIN13_"); }
                    else { dataObject.Covered_SSN_TIN13_ = _decrypt(row.Field<string>("Covered_SSN_TIN13__enc")); }
                }
                else { dataObject.Covered_SSN_TIN13_ = row.Field<string>("Covered_SSN_TIN13_"); }
            }

            if (parameterNames.Contains("Covered_DOB13_"))
            {
                if (_decrypt != null)
                {
                    if (row["Covered_DOB13_"] != System.DBNull.Value) { dataObject.Covered_DOB13_ = row.Field<DateTime?>("Covered_DOB13_"); }
                    else
                    {
                        var encrypted = _decrypt(row.Field<string>("Covered_DOB13__enc"));
                        if (!String.IsNullOrWhiteSpace(encrypted)) { dataObject.Covered_DOB13_ = Convert.ToDateTime(encrypted); }
                    }
                }
                else { dataObject.Covered_DOB13_ = row.Field<DateTime?>("Covered_DOB13_"); }
            }

            if (parameterNames.Contains("Covered_all_12_months13_")) dataObject.Covered_all_12_months13_ = row.Field<bool?>("Covered_all_12_months13_");

            if (parameterNames.Contains("Jan13_")) dataObject.Jan13_ = row.Field<bool?>("Jan13_");

            if (parameterNames.Contains("Feb13_")) dataObject.Feb13_ = row.Field<bool?>("Feb13_");

            if (parameterNames.Contains("Mar13_")) dataObject.Mar13_ = row.Field<bool?>("Mar13_");

            if (parameterNames.Contains("Apr13_")) dataObject.Apr13_ = row.Field<bool?>("Apr13_");

            if (parameterNames.Contains("May13_")) dataObject.May13_ = row.Field<bool?>("May13_");

            if (parameterNames.Contains("Jun13_")) dataObject.Jun13_ = row.Field<bool?>("Jun13_");

            if (parameterNames.Contains("Jul13_")) dataObject.Jul13_ = row.Field<bool?>("Jul13_");

            if (parameterNames.Contains("Aug13_")) dataObject.Aug13_ = row.Field<bool?>("Aug13_");

            if (parameterNames.Contains("Sep13_")) dataObject.Sep13_ = row.Field<bool?>("Sep13_");

            if (parameterNames.Contains("Oct13_")) dataObject.Oct13_ = row.Field<bool?>("Oct13_");

            if (parameterNames.Contains("Nov13_")) dataObject.Nov13_ = row.Field<bool?>("Nov13_");

            if (parameterNames.Contains("Dec13_")) dataObject.Dec13_ = row.Field<bool?>("Dec13_");

            // These two flags are read last. A failure anywhere earlier in the row leaves them at
            // their previous values on the object.
            if (parameterNames.Contains("Void_")) dataObject.Void_ = row.Field<bool?>("Void_");

            if (parameterNames.Contains("Corrected_")) dataObject.Corrected_ = row.Field<bool?>("Corrected_");
        }
    }
}
