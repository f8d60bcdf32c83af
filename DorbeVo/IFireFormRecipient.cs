/*
 * Recipient contact and tax identification fields as strings; unlike the payer, the name is split
 * into first, middle, last and suffix, and the first address line is StreetAddress1.
 */
using System;

namespace DorbeVo
{
    public interface IFireFormRecipient
    {
        String FirstName { get; set; }
        String MiddleName { get; set; }
        String LastName { get; set; }
        String Suffix { get; set; }
        String StreetAddress1 { get; set; }
        String StreetAddress2 { get; set; }
        String City { get; set; }
        String State { get; set; }
        String Country { get; set; }
        String PostalCode { get; set; }
        String Email { get; set; }
        String PhoneNumber { get; set; }
        String TinNumber { get; set; }
    }
}
