/*
 * Runs a database update, insert, select or delete over a mixed list of data objects, one runtime
 * type at a time. Only types that implement an interface registered for the form year are handled,
 * and any other items are ignored. For each such type, the DataOperationClassAttribute on that
 * type names an IDatabaseOperations class, which is created and given the stored connection and
 * encryption delegates. That object then picks its own items from the full list and runs the
 * operation. The first failing result is returned at once.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;

namespace DorbeVo
{
    public class DatabaseOperations
    {
        IDatabaseConnection _connection;
        Func<string, string> _encrypt;
        Func<string, string> _decrypt;
        /// <summary>
        /// Chooses which year's interface registry the items are matched against in
        /// GetknownDistinctTypes.
        /// </summary>
        short _formYear;

        public DatabaseOperations(short formYear)
        {
            _formYear = formYear;
        }

        public DatabaseOperations(short formYear, IDatabaseConnection connection)
        {
            _formYear = formYear;
            this._connection = connection;
        }

        /// <summary>
        /// Each operations object created after this call receives these delegates. Before it is
        /// called, both are passed as null.
        /// </summary>
        public void SetEncryptionMethods(Func<string, string> encrypt, Func<string, string> decrypt)
        {
            _encrypt = encrypt;
            _decrypt = decrypt;
        }

        /// <summary>
        /// If the list is empty or holds no known types, the loop never runs and success is
        /// returned. When one type fails, the types already processed keep their changes.
        /// </summary>
        public DatabaseOperationResult Update(List<object> dataItems)
        {
            var knownDistinctTypes = GetknownDistinctTypes(dataItems);

            foreach (var type in knownDistinctTypes)
            {
                var databaseOperations = GetDatabaseOperationsForType(type);

                // Gets the whole list rather than a filtered one, so the operations object decides
                // which items belong to it.
                var operableItems = databaseOperations.ExtractOperableItems(dataItems);

                var result = databaseOperations.Update(operableItems);

                if (!result.Success)
                {
                    return result; //stop as soon as any fail
                }

            }

            return new DatabaseOperationResult(true, null, ""); //success
        }

        public DatabaseOperationResult Insert(List<object> dataItems)
        {
            var knownDistinctTypes = GetknownDistinctTypes(dataItems);

            foreach (var type in knownDistinctTypes)
            {
                var databaseOperations = GetDatabaseOperationsForType(type);

                var operableItems = databaseOperations.ExtractOperableItems(dataItems);

                var result = databaseOperations.Insert(operableItems);

                if (!result.Success)
                {
                    return result; //stop as soon as any fail
                }

            }

            return new DatabaseOperationResult(true, null, ""); //success

        }
        public DatabaseOperationResult Select(List<object> dataItems)
        {
            var knownDistinctTypes = GetknownDistinctTypes(dataItems);

            foreach (var type in knownDistinctTypes)
            {
                var databaseOperations = GetDatabaseOperationsForType(type);

                var operableItems = databaseOperations.ExtractOperableItems(dataItems);

                var result = databaseOperations.Select(operableItems);

                if (!result.Success)
                {
                    return result; //stop as soon as any fail
                }

            }

            return new DatabaseOperationResult(true, null, ""); //success
        }
        public DatabaseOperationResult Delete(List<object> dataItems)
        {
            var knownDistinctTypes = GetknownDistinctTypes(dataItems);

            foreach (var type in knownDistinctTypes)
            {
                var databaseOperations = GetDatabaseOperationsForType(type);

                var operableItems = databaseOperations.ExtractOperableItems(dataItems);

                var result = databaseOperations.Delete(operableItems);

                if (!result.Success)
                {
                    return result; //stop as soon as any fail
                }

            }

            return new DatabaseOperationResult(true, null, ""); //success
        }

        /// <summary>
        /// Matches with IsAssignableFrom, so a class that implements a registered interface
        /// qualifies. For items of types A, A and B, where only A implements one, the result is
        /// [A].
        /// </summary>
        List<Type> GetknownDistinctTypes(List<object> dataItems)
        {
            var knownTypes = FireFormTypes.GetDataObjectTypesDictionary(_formYear).Keys; //the keys of this dictionary are the interfaces

            var distinctTypes = dataItems.Select(q => q.GetType()).Distinct();

            var knownDistinctTypes = distinctTypes.Where(q => knownTypes.Any(r => r.IsAssignableFrom(q)))
                .ToList();


            return knownDistinctTypes;
        }


        /// <summary>
        /// The type must carry DataOperationClassAttribute. Without it, attribute is null and
        /// reading DataOperationType throws. The named class needs a parameterless constructor, and
        /// a new instance is made on every call.
        /// </summary>
        IDatabaseOperations GetDatabaseOperationsForType(Type dataObjectType)
        {
            var attribute = dataObjectType.GetTypeInfo().GetCustomAttribute(typeof(DataOperationClassAttribute)) as DataOperationClassAttribute;

            var dataOperationType = attribute.DataOperationType;

            var operations = Activator.CreateInstance(dataOperationType) as IDatabaseOperations;

            operations.SetConnection(_connection);

            operations.SetEncryptionMethods(_encrypt, _decrypt);

            return operations;
        }
    }
}
