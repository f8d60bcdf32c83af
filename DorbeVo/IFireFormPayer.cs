/*
 * Payer contact and tax identification fields, all held as strings, including a second street
 * address line and a TIN.
 */
using System;

namespace DorbeVo
{
    public interface IFireFormPayer
    {
        String Name { get; set; }
        String StreetAddress { get; set; }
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
