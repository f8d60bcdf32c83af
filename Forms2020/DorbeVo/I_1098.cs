/*
 * Defines the field contract for the 2020 mortgage interest statement. The properties fall into a
 * payer/borrower block tagged IPayer and a recipient/lender block tagged IRecipient, each tag
 * naming the field's role. These are followed by the numbered box amounts, dates and flags, then
 * the account number, a Corrected flag and a Void flag, and two getter-only combined address
 * lines. Column titles, display positions and guidance text support import and export. Required
 * and MaxLength are the DataAnnotations rules a validator checks. Every implementation must also
 * supply StateFilingList.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Linq;

namespace DorbeVo.Forms2020
{
	/// <summary>
	/// Tagged for tax year 2020 and form type "1098", this interface takes display position 32,
	/// after the transmittal summary's 11.
	/// </summary>
	[DataInterface]
	[FormYear(2020)]
	[FormType("1098")]
	[ImportExportTitle("1098")]
	[DisplayOrder(32)]
	public interface I_1098: IId
	{
		// Get all state files supporting this form
		List<string> StateFilingList();
		/// <summary>
		/// The IPayer role names in this block, such as TinNumber, City and PostalCode, reappear
		/// under IRecipient in the lender block. That lets matching fields on the two sides share a
		/// role name. A TIN written as "123-45-6789" or "12-3456789" fits within MaxLength(11).
		/// </summary>
		[IPayer( "TinNumber" )]
		[ImportExportColumnName( "Payer's/Borrower's TIN" )]
		[DisplayOrder(0)]
		[ImportExportExampleData( "Payer's/Borrower's Tax ID must be 9 numeric digits as an EIN XX-XXXXXXX, SSN XXX-XX-XXXX, or Unknown XXXXXXXXX." )]
		[Required]
		[MaxLength(11)]
		string BORROWERS_TIN_ { get; set; }
		/// <summary>
		/// Required rejects a null, empty or whitespace-only name. MaxLength(250) is the length
		/// that validation enforces.
		/// </summary>
		[IPayer( "Name" )]
		[ImportExportColumnName( "Payer's/Borrower's name" )]
		[DisplayOrder(1)]
		[ImportExportExampleData( "Payer's/Borrower's Name must contain between 1 and 40 characters." )]
		[Required]
		[MaxLength(250)]
		string BORROWERS_name1_ { get; set; }
		/// <summary>
		/// Only this first address line is Required. Street address 2 below carries MaxLength
		/// alone, so it may be left blank.
		/// </summary>
		[IPayer( "StreetAddress" )]
		[ImportExportColumnName( "Street address 1" )]
		[DisplayOrder(2)]
		[ImportExportExampleData( "Payer's/Borrower's Address 1 must contain between 1 and 40 characters." )]
		[Required]
		[MaxLength(250)]
		string BORROWERS_address1_ { get; set; }
		[IPayer( "StreetAddress2" )]
		[ImportExportColumnName( "Street address 2" )]
		[DisplayOrder(3)]
		[ImportExportExampleData( "Payer's/Borrower's Address 2 may contain between 1 and 40 characters." )]
		[MaxLength(250)]
		string BORROWERS_address2_ { get; set; }
		/// <summary>
		/// The ban on special characters appears only in the guidance text. Among these attributes,
		/// only Required and MaxLength(60) are checked.
		/// </summary>
		[IPayer( "City" )]
		[ImportExportColumnName( "City or town" )]
		[DisplayOrder(4)]
		[ImportExportExampleData( "Payer's/Borrower's City or Town must contain between 1 and 40 characters. The city field cannot contain any special characters, such as dashes, slashes, periods, commas, etc." )]
		[Required]
		[MaxLength(60)]
		string BORROWERS_city_ { get; set; }
		/// <summary>
		/// MaxLength(25) counts characters as they are stored. A two-letter code such as "NY" is
		/// well within it.
		/// </summary>
		[IPayer( "State" )]
		[ImportExportColumnName( "State or province" )]
		[DisplayOrder(5)]
		[ImportExportExampleData( "Payer's/Borrower's State or Province must contain only 2 alpha characters for a valid state or US Territory. Reference the State Codes Tab for valid state codes." )]
		[Required]
		[ForceUppercase]
		[MaxLength(25)]
		string BORROWERS_state_ { get; set; }
		[IPayer( "Country" )]
		[ImportExportColumnName( "Country" )]
		[DisplayOrder(6)]
		[ImportExportExampleData( "Payer's/Borrower's Country must contain only 2 alpha characters for a valid Country. Reference the Country Codes Tab for valid country codes." )]
		[Required]
		[ForceUppercase]
		[MaxLength(100)]
		string BORROWERS_country_ { get; set; }
		/// <summary>
		/// "12345", "123456789" and "12345-6789" are 5, 9 and 10 characters long, all within
		/// MaxLength(15).
		/// </summary>
		[IPayer( "PostalCode" )]
		[ImportExportColumnName( "ZIP or foreign postal code" )]
		[DisplayOrder(7)]
		[ImportExportExampleData( "Payer's/Borrower's ZIP or Foreign Postal Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number." )]
		[Required]
		[MaxLength(15)]
		string BORROWERS_ZIP_ { get; set; }
		/// <summary>
		/// The borrower's phone is optional, but the lender's phone at display position 19 is
		/// Required. Both "5551234567" at 10 characters and "555-123-4567" at 12 fit within 25.
		/// </summary>
		[IPayer( "PhoneNumber" )]
		[ImportExportColumnName( "Telephone no." )]
		[DisplayOrder(8)]
		[ImportExportExampleData( "If entered, Payer's/Borrower's Phone Number must contain 10 numeric characters. You may include hyphens in the proper places. If not, hyphens will be added after import." )]
		[MaxLength(25)]
		string Borrowers_phone_ { get; set; }
		/// <summary>
		/// The attributes check only the length. The rule about the @ symbol lives only in the
		/// guidance text.
		/// </summary>
		[IPayer( "Email" )]
		[ImportExportColumnName( "Email" )]
		[DisplayOrder(9)]
		[ImportExportExampleData( "If added, Payer's Email must contain the @ symbol and at least one letter before and after the @ symbol.")]
		[MaxLength(250)]
		string Borrowers_email_ { get; set; }
		[IRecipient( "TinNumber" )]
		[ImportExportColumnName( "Recipient's/Lender's TIN" )]
		[DisplayOrder(10)]
		[ImportExportExampleData( "Recipient's/Lender's Tax ID must be 9 numeric digits as an EIN XX-XXXXXXX, SSN XXX-XX-XXXX, or Unknown XXXXXXXXX." )]
		[Required]
		[MaxLength(11)]
		string LENDERS_TIN_ { get; set; }
		/// <summary>
		/// Only the last name is Required: a recipient with one name enters it there alone.
		/// </summary>
		[IRecipient( "FirstName" )]
		[ImportExportColumnName( "Recipient's/Lender's first name" )]
		[DisplayOrder(11)]
		[ImportExportExampleData( "Recipient's/Lender's First Name must be between 1 to 40 characters and may only contain letters A-Z, numbers 0-9, hyphens, apostrophes, period, comma, and ampersand. If an invalid character is entered, there will be an error shown after you import your data. " )]
		[MaxLength(250)]
		string LENDERS_name1_ { get; set; }
		[IRecipient( "LastName" )]
		[ImportExportColumnName( "Recipient's/Lender's last name" )]
		[DisplayOrder(12)]
		[ImportExportExampleData( "Recipient's/Lender's Last Name must be between 1 to 40 characters and may only contain letters A-Z, numbers 0-9, hyphens, apostrophes, period, comma, and ampersand. If an invalid character is entered, there will be an error shown after you import your data. If the recipient is a company and only has one name, you can enter it in this field and leave Recipient's/Lender's First Name blank." )]
		[Required]
		[MaxLength(250)]
		string LENDERS_name2_ { get; set; }
		/// <summary>
		/// This field's recipient role is named StreetAddress1, while the payer's first address
		/// line uses StreetAddress. Code that matches on role names must use each spelling.
		/// </summary>
		[IRecipient( "StreetAddress1" )]
		[ImportExportColumnName( "Street address 1" )]
		[DisplayOrder(13)]
		[ImportExportExampleData( "Recipient's/Lender's Address 1 must contain between 1 and 40 characters." )]
		[Required]
		[MaxLength(250)]
		string LENDERS_street_address1_ { get; set; }
		[IRecipient( "StreetAddress2" )]
		[ImportExportColumnName( "Street address 2" )]
		[DisplayOrder(14)]
		[ImportExportExampleData( "Recipient's/Lender's Address 2 may  contain between 1 and 40 characters." )]
		[MaxLength(250)]
		string LENDERS_street_address2_ { get; set; }
		[IRecipient( "City" )]
		[ImportExportColumnName( "City or town" )]
		[DisplayOrder(15)]
		[ImportExportExampleData( "Recipient's/Lender's City or Town must contain between 1 and 40 characters. The city field cannot contain any special characters, such as dashes, slashes, periods, commas, etc." )]
		[Required]
		[MaxLength(60)]
		string LENDERS_city_ { get; set; }
		[IRecipient( "State" )]
		[ImportExportColumnName( "State or province" )]
		[DisplayOrder(16)]
		[ImportExportExampleData( "Recipient's/Lender's State or Province must contain only 2 alpha characters for a valid state or US Territory. Reference theState CodesTab for valid state codes." )]
		[Required]
		[ForceUppercase]
		[MaxLength(25)]
		string LENDERS_state_ { get; set; }
		/// <summary>
		/// Required together with MaxLength(100). No attribute here limits the value to "US".
		/// </summary>
		[IRecipient( "Country" )]
		[ImportExportColumnName( "Country" )]
		[DisplayOrder(17)]
		[ImportExportExampleData( "Recipient's/Lender's Country code must be US. Please enter US in the field below." )]
		[Required]
		[ForceUppercase]
		[MaxLength(100)]
		string LENDERS_country_ { get; set; }
		[IRecipient( "PostalCode" )]
		[ImportExportColumnName( "ZIP or foreign postal code" )]
		[DisplayOrder(18)]
		[ImportExportExampleData( "Recipient's/Lender's ZIP or Foreign Postal Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number." )]
		[Required]
		[MaxLength(15)]
		string LENDERS_postal_code_ { get; set; }
		[IRecipient( "PhoneNumber" )]
		[ImportExportColumnName( "Telephone no." )]
		[DisplayOrder(19)]
		[ImportExportExampleData( "Recipient's/Lender's Phone Number must contain 10 numeric characters. You may include hyphens in the proper places. If not, hyphens will be added after import." )]
		[Required]
		[MaxLength(25)]
		string LENDERS_telephone_number_ { get; set; }
		[IRecipient( "Email" )]
		[ImportExportColumnName( "Email")]
		[DisplayOrder(20)]
		[ImportExportExampleData( "If added, Recipient's/Lender's Email must contain the @ symbol and at least one letter before and after the @ symbol." )]
		[MaxLength(250)]
		string LENDERS_email_ { get; set; }
		/// <summary>
		/// Required on a decimal fails only on null, so 0.00 passes. MaxLength is not applied, so
		/// the 12-character guidance is not checked by these attributes.
		/// </summary>
		[ImportExportColumnName( "1 Mortgage interest received from payer(s)/borrower(s)" )]
		[DisplayOrder(21)]
		[ImportExportExampleData( "Maximum numeric characters allowed is 12." )]
		[Required]
		decimal? Mortgage_interest_ { get; set; }
		[ImportExportColumnName( "2 Outstanding mortgage principal" )]
		[DisplayOrder(22)]
		[ImportExportExampleData( "Maximum numeric characters allowed is 12." )]
		[Required]
		decimal? Outstanding_mortgage_ { get; set; }
		/// <summary>
		/// The property holds a parsed DateTime, so the MM/DD/YYYY format applies to the imported
		/// text. Required rejects only null.
		/// </summary>
		[ImportExportColumnName( "3 Mortgage origination date" )]
		[DisplayOrder(23)]
		[ImportExportExampleData( "Mortgage origination date must be formatted as MM/DD/YYYY." )]
		[Required]
		DateTime? Mortgage_origination_date_ { get; set; }
		[ImportExportColumnName( "4 Refund of overpaid interest" )]
		[DisplayOrder(24)]
		[ImportExportExampleData( "Maximum numeric characters allowed is 12." )]
		[Required]
		decimal? Refund_overpaid_interest_ { get; set; }
		[ImportExportColumnName( "5 Mortgage insurance premiums" )]
		[DisplayOrder(25)]
		[ImportExportExampleData( "Maximum numeric characters allowed is 12." )]
		[Required]
		decimal? Mortgage_insurance_premiums_ { get; set; }
		[ImportExportColumnName( "6 Points paid on purchase of principal residence" )]
		[DisplayOrder(26)]
		[ImportExportExampleData( "Maximum numeric characters allowed is 12." )]
		[Required]
		decimal? Points_paid_ { get; set; }
		/// <summary>
		/// Required on a bool fails only on null, so false passes. Because the guidance treats a
		/// blank as FALSE, a blank left as null instead of mapped to false would fail the Required
		/// check.
		/// </summary>
		[ImportExportColumnName( "7 If address of property securing mortgage is the same as PAYER’S/BORROWER’S address, check the box, or enter the address or description in box 8." )]
		[DisplayOrder(27)]
		[ImportExportExampleData( "This field must say TRUE if the address of the property securing the mortgage is the same as the payer’s/borrower’s mailing address. If not, enter FALSE or leave this field blank, and complete box 8. Blank = FALSE." )]
		[Required]
		bool? address_securing_property_ { get; set; }
		/// <summary>
		/// Box 8 allows up to 39 characters, the same limit as box 10.
		/// </summary>
		[ImportExportColumnName( "8 Address or description of property securing mortgage (see instructions)" )]
		[DisplayOrder(28)]
		[ImportExportExampleData( "Maximum alpha-numeric characters allowed is 39." )]
		[MaxLength(39)]
		string Description_property1_ { get; set; }
		/// <summary>
		/// The count is stored as a string, so MaxLength(4) allows "9999" and rejects "10000". No
		/// attribute here checks that it is numeric.
		/// </summary>
		[ImportExportColumnName( "9 Number of properties securing the mortgage" )]
		[DisplayOrder(29)]
		[ImportExportExampleData( "If there is more than one property securing the mortgage, enter the total number of properties secured by this mortgage. Up to 4 numeric characters." )]
		[MaxLength(4)]
		string Number_properties_ { get; set; }
		[ImportExportColumnName( "10 Other" )]
		[DisplayOrder(30)]
		[ImportExportExampleData( "Must contain between 1 and 39 characters." )]
		[Required]
		[MaxLength(39)]
		string Other1_a { get; set; }
		/// <summary>
		/// Like the origination date, this is a parsed DateTime where only null fails Required.
		/// </summary>
		[ImportExportColumnName( "11 Mortgage acquisition date" )]
		[DisplayOrder(31)]
		[ImportExportExampleData( "Mortgage acquisition date must be formatted as MM/DD/YYYY." )]
		[Required]
		DateTime? Mortgage_acquisition_date_ { get; set; }
		/// <summary>
		/// A value of 21 or more characters fails MaxLength(20).
		/// </summary>
		[ImportExportColumnName( "Account number (see instructions)" )]
		[DisplayOrder(32)]
		[ImportExportExampleData( "Account Number can contain up to 20 alpha-numeric characters." )]
		[Required]
		[MaxLength(20)]
		string Account_number_ { get; set; }
		/// <summary>
		/// Like box 7, this fails validation only when null, so an imported blank needs mapping to
		/// false.
		/// </summary>
		[ImportExportColumnName( "Corrected" )]
		[DisplayOrder(33)]
		[ImportExportExampleData( "Enter TRUE if this is a corrected form for a previously submitted 1098 for this payer/borrower. Blank=FALSE" )]
		[Required]
		bool? CORRECTED_ { get; set; }
		/// <summary>
		/// Getter-only, so the value comes from the implementing class. Required and MaxLength(70)
		/// still apply when the object is validated. The lender line below has the same shape.
		/// </summary>
		[ImportExportColumnName( "Borrowers City State Country Zip" )]
		[DisplayOrder(34)]
		[ImportExportExampleData( "" )]
		[Required]
		[MaxLength(70)]
		string BORROWERS_city_state_country_zip_ { get; }
		[ImportExportColumnName( "Lenders City State Country Zip" )]
		[DisplayOrder(35)]
		[ImportExportExampleData( "" )]
		[Required]
		[MaxLength(70)]
		string LENDERS_city_state_country_zip_ { get; }
		/// <summary>
		/// Unlike CORRECTED, VOID has no Required tag, so null passes validation.
		/// </summary>
		[ImportExportColumnName( "Void" )]
		[DisplayOrder(36)]
		[ImportExportExampleData( "" )]
		bool? VOID_ { get; set; }
	} // interface I_1098
} // namespace file
