/*
 * Contract for running select, insert, update and delete over lists of data items on a set
 * connection, with pluggable string encryption and decryption functions.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;

namespace DorbeVo
{
    public interface IDatabaseOperations
    {
        void SetEncryptionMethods(Func<String, String> encrypt, Func<String, String> decrypt);
        void SetConnection(IDatabaseConnection connection);
        DatabaseOperationResult Select(List<Object> dataItems);
        DatabaseOperationResult Insert(List<Object> dataItems);
        DatabaseOperationResult Update(List<Object> dataItems);
        DatabaseOperationResult Delete(List<Object> dataItems);
        List<Object> ExtractOperableItems(List<Object> objects);
    }
}
