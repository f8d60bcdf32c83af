/*
 * Declares the 1095-C record's columns as properties on the same partial interface I_1095_C, so
 * the type's year, form-type and display-order attributes from its other declaration cover them
 * too. Each property's attributes give its import/export header, its place through DisplayOrder
 * (counting up from 0 to 318 in declaration order), the hint text shown to users, and marks such
 * as Required, MaxLength, DefaultValue and ForceUppercase. Employer columns 0–9 carry
 * IPayerAttribute and employee columns 10–22 carry IRecipientAttribute, each naming a key; later
 * columns carry neither. Four monthly groups follow, each an all-12-months slot then January to
 * December, then thirteen covered-individual blocks of 18 columns each. Five get-only members
 * close the list, so their values come only from the implementing type.
 */
using System;
using DorbeVo;

namespace DorbeVo.Forms2020
{
    /// <summary>
    /// FieldsNames table to interface 1095-C 2020
    /// </summary>
    public partial interface I_1095_C
    {
        /// <summary>
        /// Employer block, DisplayOrder 0–9, every member tagged with IPayerAttribute. Its key
        /// TinNumber is the same string the employee SSN uses under IRecipientAttribute, so the two
        /// parties share one key name for their tax numbers. An EIN in the hinted XX-XXXXXXX form,
        /// e.g. 12-3456789, is 10 characters and fits MaxLength 15; nine bare digits fit as well.
        /// </summary>
        [IPayerAttribute("TinNumber")]
        [ImportExportColumnNameAttribute("Employer identification number (EIN)")]
        [DisplayOrderAttribute(0)]
        [ImportExportExampleData("Employer Identification Number (EIN) must be 9 numeric digits as XX-XXXXXXX.")]
        [Required]
        [MaxLength(15)]
        string Employer_EIN_ { get; set; }


        /// <summary>
        /// The payer key Name has no recipient counterpart: the employee side splits the name into
        /// the FirstName, MiddleName and LastName keys instead. A single employer name string
        /// therefore maps to one column here, while the employee name takes three.
        /// </summary>
        [IPayerAttribute("Name")]
        [ImportExportColumnNameAttribute("Employer's name")]
        [DisplayOrderAttribute(1)]
        [ImportExportExampleData("Employer's Name must contain between 1 and 40 characters.")]
        [Required]
        [MaxLength(70)]
        string ALE_Name { get; set; }


        /// <summary>
        /// The payer key is StreetAddress, while the employee's first street line uses
        /// StreetAddress1; the remaining address and contact keys (StreetAddress2, City, State,
        /// PostalCode, Country, PhoneNumber, Email) are spelled the same on both sides. Both first
        /// street lines allow 70 characters.
        /// </summary>
        [IPayerAttribute("StreetAddress")]
        [ImportExportColumnNameAttribute("Street address 1")]
        [DisplayOrderAttribute(2)]
        [ImportExportExampleData("Employer's Address 1 must contain between 1 and 40 characters.")]
        [Required]
        [MaxLength(70)]
        string ALE_Street_Addresses { get; set; }


        /// <summary>
        /// One of only two employer columns without Required, the other being the email. Its
        /// 250-character width matches the email and the employee's second address line, the widest
        /// settable text columns in this interface.
        /// </summary>
        [IPayerAttribute("StreetAddress2")]
        [ImportExportColumnNameAttribute("Street address 2")]
        [DisplayOrderAttribute(3)]
        [ImportExportExampleData("Employer's Address 2 may  contain between 1 and 40 characters.")]
        [MaxLength(250)]
        string Employers_address_2 { get; set; }


        /// <summary>
        /// A 22-character limit: a city such as Salt Lake City (14 characters) fits, while a
        /// 23-character name would exceed MaxLength. The employee city uses the same width and
        /// Required mark, so both parties share one city limit.
        /// </summary>
        [IPayerAttribute("City")]
        [ImportExportColumnNameAttribute("City")]
        [DisplayOrderAttribute(4)]
        [ImportExportExampleData("Employer's City must contain between 1 and 40 characters. The city field cannot contain any special characters, such as dashes, slashes, periods, commas, etc.")]
        [Required]
        [MaxLength(22)]
        string ALE_City_Town_ { get; set; }

        /// <summary>
        /// One of sixteen ForceUppercase members; the others are the employee state, the employee
        /// country and the thirteen offer-of-coverage columns. The hint asks for a two-letter code
        /// such as NY, which sits well inside the 17-character width.
        /// </summary>
        [IPayerAttribute("State")]
        [ImportExportColumnNameAttribute("State")]
        [DisplayOrderAttribute(5)]
        [ImportExportExampleData("Employer's State must contain only 2 alpha characters for a valid state or US Territory. Reference the State Codes tab for valid state codes.")]
        [Required]
        [ForceUppercase]
        [MaxLength(17)]
        string ALE_State_province_ { get; set; }

        /// <summary>
        /// A nine-digit ZIP written with the hinted hyphen, e.g. 12345-6789, is 10 characters; the
        /// five-digit form is 5. Both fit within 16, the same width as the employee ZIP, while the
        /// monthly '17 Zip Code' columns further down allow 15.
        /// </summary>
        [IPayerAttribute("PostalCode")]
        [ImportExportColumnNameAttribute("ZIP code")]
        [DisplayOrderAttribute(6)]
        [ImportExportExampleData("Employer's ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [Required]
        [MaxLength(16)]
        string ALE_ZIP_Foreign_ { get; set; }

        /// <summary>
        /// DefaultValue supplies US, and MaxLength(2) fits exactly those two letters. Unlike the
        /// employee country, this column is not tagged ForceUppercase.
        /// </summary>
        [IPayerAttribute("Country")]
        [ImportExportColumnNameAttribute("Country")]
        [DisplayOrderAttribute(7)]
        [ImportExportExampleData("Employer's Country code must be US. Please enter US in the field below.")]
        [Required]
        [DefaultValue("US")]
        [MaxLength(2)]
        string ALE_Country_ { get; set; }

        /// <summary>
        /// Ten digits with hyphens in the usual 3-3-4 places, e.g. 555-123-4567, come to 12
        /// characters, far under 30. This is the last Required employer column; the recipient phone
        /// further down has no Required mark.
        /// </summary>
        [IPayerAttribute("PhoneNumber")]
        [ImportExportColumnNameAttribute("Telephone no.")]
        [DisplayOrderAttribute(8)]
        [ImportExportExampleData("Employer's Phone Number must contain 10 numeric characters. You may include hyphens in the proper places. If not, hyphens will be added after import.")]
        [Required]
        [MaxLength(30)]
        string Employer_Tel_number_ { get; set; }

        /// <summary>
        /// Last payer-keyed column at DisplayOrder 9; the next member switches to
        /// IRecipientAttribute. Like the second address line it has no Required mark, and it shares
        /// the 250-character width of the recipient email.
        /// </summary>
        [IPayerAttribute("Email")]
        [ImportExportColumnNameAttribute("Email")]
        [DisplayOrderAttribute(9)]
        [ImportExportExampleData("If added, Employer's Email must contain the @ symbol and at least one letter before and after the @ symbol.")]
        [MaxLength(250)]
        string Payer_email_ { get; set; }

        /// <summary>
        /// Recipient block, DisplayOrder 10–22, each member tagged with IRecipientAttribute. The
        /// hinted SSN form XXX-XX-XXXX is 11 characters (9 digits plus 2 hyphens), inside 15; the
        /// covered-individual SSN columns later are capped at exactly 11.
        /// </summary>
        [IRecipientAttribute("TinNumber")]
        [ImportExportColumnNameAttribute("Employee’s social security number")]
        [DisplayOrderAttribute(10)]
        [ImportExportExampleData("Employee's Social Security Number (SSN) must be 9 numeric digits as XXX-XX-XXXX.")]
        [Required]
        [MaxLength(15)]
        string Employee_SSN_ { get; set; }

        /// <summary>
        /// Same 20-character width as the covered-individual first names further down, so a name
        /// that fits here also fits there.
        /// </summary>
        [IRecipientAttribute("FirstName")]
        [ImportExportColumnNameAttribute("Employee's first name")]
        [DisplayOrderAttribute(11)]
        [ImportExportExampleData("Employee's First Name must be between 1 to 40 characters and may only contain letters A-Z, numbers 0-9, hyphens, apostrophes, period, comma, and ampersand. If an invalid character is entered, there will be an error shown after you import your data.")]
        [MaxLength(20)]
        string Employee_First_name_ { get; set; }

        /// <summary>
        /// The hint asks for one letter, but the attribute width is 20; the covered-individual
        /// middle initials, by contrast, are capped at 1 character.
        /// </summary>
        [IRecipientAttribute("MiddleName")]
        [ImportExportColumnNameAttribute("Employee's  middle initial")]
        [DisplayOrderAttribute(12)]
        [ImportExportExampleData("Employee's Middle Initial must contain 1 alpha character.")]
        [Required]
        [MaxLength(20)]
        string Employee_Middle_name_ { get; set; }

        /// <summary>
        /// The hint lets a single-name entity be entered here alone, with the first name left
        /// blank. Width 20 matches the first and middle name columns.
        /// </summary>
        [IRecipientAttribute("LastName")]
        [ImportExportColumnNameAttribute("Employee's last name")]
        [DisplayOrderAttribute(13)]
        [ImportExportExampleData("Employee's Last Name must be between 1 to 40 characters and may only contain letters A-Z, numbers 0-9, hyphens, apostrophes, period, comma, and ampersand. If an invalid character is entered, there will be an error shown after you import your data. If the employee is a company and only has one name, you can enter it in this field and leave Employee's First Name blank.")]
        [Required]
        [MaxLength(20)]
        string Employee_Last_name_ { get; set; }

        /// <summary>
        /// The hint caps a suffix at 4 characters, e.g. JR or III, while the attribute width is 25.
        /// Optional, as most names have no suffix.
        /// </summary>
        [IRecipientAttribute("Suffix")]
        [ImportExportColumnNameAttribute("Employee's suffix")]
        [DisplayOrderAttribute(14)]
        [ImportExportExampleData("Employee's Suffix must contain maximum 4 characters. It may only contain A-Z, 0-9, hyphens (-), apostrophes ('), ampersand (&), period (.) and comma (,).")]
        [MaxLength(25)]
        string Employees_suffix_ { get; set; }

        /// <summary>
        /// Recipient key StreetAddress1 against the payer's StreetAddress; both columns allow 70
        /// characters and both are Required.
        /// </summary>
        [IRecipientAttribute("StreetAddress1")]
        [ImportExportColumnNameAttribute("Street address 1")]
        [DisplayOrderAttribute(15)]
        [ImportExportExampleData("Employee's Address 1 must contain between 1 and 40 characters.")]
        [Required]
        [MaxLength(70)]
        string Employee_Street_Addresses { get; set; }

        /// <summary>
        /// Like the employer's second address line, this one carries no Required; both allow 250
        /// characters.
        /// </summary>
        [IRecipientAttribute("StreetAddress2")]
        [ImportExportColumnNameAttribute("Street address 2")]
        [DisplayOrderAttribute(16)]
        [ImportExportExampleData("Employee's Address 2 may contain between 1 and 40 characters.")]
        [MaxLength(250)]
        string Emploee_Street_Address2 { get; set; }

        /// <summary>
        /// Same 22-character width and Required mark as the employer city.
        /// </summary>
        [IRecipientAttribute("City")]
        [ImportExportColumnNameAttribute("City")]
        [DisplayOrderAttribute(17)]
        [ImportExportExampleData("Employee's City must contain between 1 and 40 characters. The city field cannot contain any special characters, such as dashes, slashes, periods, commas, etc.")]
        [Required]
        [MaxLength(22)]
        string Employee_City_town_ { get; set; }

        /// <summary>
        /// Tagged ForceUppercase and sized 17 like the employer state; the hint points users to a
        /// State Codes list for the valid two-letter values.
        /// </summary>
        [IRecipientAttribute("State")]
        [ImportExportColumnNameAttribute("State")]
        [DisplayOrderAttribute(18)]
        [ImportExportExampleData("Employee's State must contain only 2 alpha characters for a valid state or US Territory. Reference the State Codes tab for valid state codes.")]
        [Required]
        [ForceUppercase]
        [MaxLength(17)]
        string Employee_State_Province_ { get; set; }

        /// <summary>
        /// Same 16-character width as the employer ZIP; a hyphenated nine-digit code such as
        /// 12345-6789 uses 10 of them.
        /// </summary>
        [IRecipientAttribute("PostalCode")]
        [ImportExportColumnNameAttribute("ZIP code")]
        [DisplayOrderAttribute(19)]
        [ImportExportExampleData("Employee's ZIP or Foreign Postal Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [Required]
        [MaxLength(16)]
        string Employee_ZIP_Foreign_Code_ { get; set; }

        /// <summary>
        /// Defaults to US like the employer country, but of the two country columns only this one
        /// is also tagged ForceUppercase. The hint sends users to a Country Codes list, and
        /// MaxLength(2) admits only a two-letter code.
        /// </summary>
        [IRecipientAttribute("Country")]
        [ImportExportColumnNameAttribute("Country")]
        [DisplayOrderAttribute(20)]
        [ImportExportExampleData("Employee's Country must contain only 2 alpha characters for a valid Country. Reference the Country Codes Tab for valid country codes.")]
        [Required]
        [DefaultValue("US")]
        [ForceUppercase]
        [MaxLength(2)]
        string Employee_Country_ { get; set; }


        /// <summary>
        /// Optional counterpart to the employer phone, with the same 30-character width. The
        /// attribute is written ImportExportExampleDataAttribute here; C# resolves that and
        /// ImportExportExampleData to the same attribute class.
        /// </summary>
        [IRecipientAttribute("PhoneNumber")]
        [ImportExportColumnNameAttribute("Telephone no")]
        [DisplayOrderAttribute(21)]
        [ImportExportExampleDataAttribute("If entered, Employee's Phone Number must contain 10 numeric characters. You may include hyphens in the proper places. If not, hyphens will be added after import.")]
        [MaxLength(30)]
        string Recipient_phone_ { get; set; }

        /// <summary>
        /// Last recipient-keyed column at DisplayOrder 22; every member after it carries neither
        /// IPayerAttribute nor IRecipientAttribute. The hint ties this address to consent for
        /// electronic delivery.
        /// </summary>
        [IRecipientAttribute("Email")]
        [ImportExportColumnNameAttribute("Email")]
        [DisplayOrderAttribute(22)]
        [ImportExportExampleDataAttribute("If an employee email address is provided, we will email the employee for consent for electronic delivery of tax forms should you choose that service option. If the employee consents, they will get immediate access to their tax form(s) online and a paper copy will not be mailed.")]
        [MaxLength(250)]
        string Recipient_email_ { get; set; }

        /// <summary>
        /// Held as a string rather than a number; a width of 3 admits ages up to three digits, e.g.
        /// 45 or 101.
        /// </summary>
        [ImportExportColumnNameAttribute("Employee's Age on January 1")]
        [DisplayOrderAttribute(23)]
        [ImportExportExampleData("Up to three numeric characters")]
        [MaxLength(3)]
        string Employee__Age_Jan_First_ { get; set; }

        /// <summary>
        /// At most 2 characters, so a two-digit month reads 01 for January through 12 for December,
        /// e.g. 07 for July.
        /// </summary>
        [ImportExportColumnNameAttribute("Plan Start Month")]
        [DisplayOrderAttribute(24)]
        [ImportExportExampleData("Plan Start Month is a 2-digit number")]
        [MaxLength(2)]
        string Plan_start_month_fmt_ { get; set; }

        /// <summary>
        /// Offer-of-coverage group, DisplayOrder 25–37: this all-12-months slot first, then month m
        /// at 25 + m. The contribution (38 + m), safe-harbor (51 + m) and monthly ZIP (64 + m)
        /// groups use the same layout. All thirteen here are ForceUppercase and none has a
        /// MaxLength; the hint lists two-character codes 1A through 1K.
        /// </summary>
        [ImportExportColumnNameAttribute("14 Offer of coverage all 12 months")]
        [DisplayOrderAttribute(25)]
        [ImportExportExampleData("Employer Offer of Coverage codes is one of the following: 1A 1B 1C 1D 1E 1F 1G 1H 1I 1J 1K. If you enter an offer of coverage for all 12 months all other month fields should be blank.")]
        [ForceUppercase]
        string _12months_Offer_Coverage_ { get; set; }

        /// <summary>
        /// January, m = 1: DisplayOrder 25 + 1 = 26. Per the hint, once the all-12-months column is
        /// filled this column and the other eleven months stay blank.
        /// </summary>
        [ImportExportColumnNameAttribute("14 Offer of coverage January")]
        [DisplayOrderAttribute(26)]
        [ImportExportExampleData("Employer Offer of Coverage codes is one of the following: 1A 1B 1C 1D 1E 1F 1G 1H 1I 1J 1K. If you enter an offer of coverage for all 12 months all other month fields should be blank.")]
        [ForceUppercase]
        string Jan_Coverage_ { get; set; }

        /// <summary>
        /// February, m = 2, DisplayOrder 27; its contribution column sits at 40 and its safe-harbor
        /// column at 53.
        /// </summary>
        [ImportExportColumnNameAttribute("14 Offer of coverage February")]
        [DisplayOrderAttribute(27)]
        [ImportExportExampleData("Employer Offer of Coverage codes is one of the following: 1A 1B 1C 1D 1E 1F 1G 1H 1I 1J 1K. If you enter an offer of coverage for all 12 months all other month fields should be blank.")]
        [ForceUppercase]
        string Feb_Coverage_ { get; set; }

        /// <summary>
        /// March, DisplayOrder 28; the matching March ZIP column is at 64 + 3 = 67.
        /// </summary>
        [ImportExportColumnNameAttribute("14 Offer of coverage March")]
        [DisplayOrderAttribute(28)]
        [ImportExportExampleData("Employer Offer of Coverage codes is one of the following: 1A 1B 1C 1D 1E 1F 1G 1H 1I 1J 1K. If you enter an offer of coverage for all 12 months all other month fields should be blank.")]
        [ForceUppercase]
        string Mar_Coverage_ { get; set; }


        /// <summary>
        /// April, 25 + 4 = 29; its contribution is at 42, 13 places later, as for every month.
        /// </summary>
        [ImportExportColumnNameAttribute("14 Offer of coverage April")]
        [DisplayOrderAttribute(29)]
        [ImportExportExampleData("Employer Offer of Coverage codes is one of the following: 1A 1B 1C 1D 1E 1F 1G 1H 1I 1J 1K. If you enter an offer of coverage for all 12 months all other month fields should be blank.")]
        [ForceUppercase]
        string Apr_Coverage_ { get; set; }

        /// <summary>
        /// May, DisplayOrder 30; its contribution, safe-harbor and ZIP columns sit at 43, 56 and
        /// 69.
        /// </summary>
        [ImportExportColumnNameAttribute("14 Offer of coverage May")]
        [DisplayOrderAttribute(30)]
        [ImportExportExampleData("Employer Offer of Coverage codes is one of the following: 1A 1B 1C 1D 1E 1F 1G 1H 1I 1J 1K. If you enter an offer of coverage for all 12 months all other month fields should be blank.")]
        [ForceUppercase]
        string May_Coverage_ { get; set; }

        /// <summary>
        /// June, 25 + 6 = 31; the June safe-harbor code follows at 57.
        /// </summary>
        [ImportExportColumnNameAttribute("14 Offer of coverage June")]
        [DisplayOrderAttribute(31)]
        [ImportExportExampleData("Employer Offer of Coverage codes is one of the following: 1A 1B 1C 1D 1E 1F 1G 1H 1I 1J 1K. If you enter an offer of coverage for all 12 months all other month fields should be blank.")]
        [ForceUppercase]
        string Jun_Coverage_ { get; set; }

        /// <summary>
        /// July, DisplayOrder 32; July's ZIP column is at 71.
        /// </summary>
        [ImportExportColumnNameAttribute("14 Offer of coverage July")]
        [DisplayOrderAttribute(32)]
        [ImportExportExampleData("Employer Offer of Coverage codes is one of the following: 1A 1B 1C 1D 1E 1F 1G 1H 1I 1J 1K. If you enter an offer of coverage for all 12 months all other month fields should be blank.")]
        [ForceUppercase]
        string Jul_Coverage_ { get; set; }

        /// <summary>
        /// August, 25 + 8 = 33; August's contribution amount is at 46.
        /// </summary>
        [ImportExportColumnNameAttribute("14 Offer of coverage August")]
        [DisplayOrderAttribute(33)]
        [ImportExportExampleData("Employer Offer of Coverage codes is one of the following: 1A 1B 1C 1D 1E 1F 1G 1H 1I 1J 1K. If you enter an offer of coverage for all 12 months all other month fields should be blank.")]
        [ForceUppercase]
        string Aug_Coverage_ { get; set; }

        /// <summary>
        /// September, DisplayOrder 34. The property uses the abbreviation Sept, as do the
        /// contribution and safe-harbor September members, while the covered-individual months use
        /// Sep.
        /// </summary>
        [ImportExportColumnNameAttribute("14 Offer of coverage September")]
        [DisplayOrderAttribute(34)]
        [ImportExportExampleData("Employer Offer of Coverage codes is one of the following: 1A 1B 1C 1D 1E 1F 1G 1H 1I 1J 1K. If you enter an offer of coverage for all 12 months all other month fields should be blank.")]
        [ForceUppercase]
        string Sept_Coverage_ { get; set; }

        /// <summary>
        /// October, 25 + 10 = 35; its safe-harbor column is at 61.
        /// </summary>
        [ImportExportColumnNameAttribute("14 Offer of coverage October")]
        [DisplayOrderAttribute(35)]
        [ImportExportExampleData("Employer Offer of Coverage codes is one of the following: 1A 1B 1C 1D 1E 1F 1G 1H 1I 1J 1K. If you enter an offer of coverage for all 12 months all other month fields should be blank.")]
        [ForceUppercase]
        string Oct_Coverage_ { get; set; }


        /// <summary>
        /// November, DisplayOrder 36; its contribution column is at 49.
        /// </summary>
        [ImportExportColumnNameAttribute("14 Offer of coverage November")]
        [DisplayOrderAttribute(36)]
        [ImportExportExampleData("Employer Offer of Coverage codes is one of the following: 1A 1B 1C 1D 1E 1F 1G 1H 1I 1J 1K. If you enter an offer of coverage for all 12 months all other month fields should be blank.")]
        [ForceUppercase]
        string Nov_Coverage_ { get; set; }

        /// <summary>
        /// December closes the group at 37; the next member opens the contribution group at 38.
        /// </summary>
        [ImportExportColumnNameAttribute("14 Offer of coverage December")]
        [DisplayOrderAttribute(37)]
        [ImportExportExampleData("Employer Offer of Coverage codes is one of the following: 1A 1B 1C 1D 1E 1F 1G 1H 1I 1J 1K. If you enter an offer of coverage for all 12 months all other month fields should be blank.")]
        [ForceUppercase]
        string Dec_Coverage_ { get; set; }
        /// <summary>
        /// Contribution group, DisplayOrder 38–50. The nullable decimal lets a missing amount stay
        /// null, kept apart from an entered 0.00, and decimal holds base-10 amounts such as 95.10
        /// exactly. The hint limits amounts to months whose offer code is 1B, 1C, 1D, 1E, 1J or 1K
        /// and asks for 0.00 in the month columns when this all-12 column is used.
        /// </summary>
        [ImportExportColumnNameAttribute("15 Employee Required Contribution (see instructions)  all 12 months")]
        [DisplayOrderAttribute(38)]
        [ImportExportExampleData("Employee Required Contribution (see instructions) of Lowest Cost Monthly Premium, for Self-Only Minimum Value Coverage. Only enter amount if code 1B, 1C, 1D, 1E, 1J or 1K is entered in previous Offer of Coverage field. If you enter an amount for all 12 months, all other month fields should 0.00.")]
        decimal? Employee_Contr_12Months_ { get; set; }

        /// <summary>
        /// January amount at 38 + 1 = 39, exactly 13 places after January's offer code at 26; every
        /// month keeps that 13-place distance.
        /// </summary>
        [ImportExportColumnNameAttribute("15 Employee Required Contribution (see instructions)  January")]
        [DisplayOrderAttribute(39)]
        [ImportExportExampleData("Employee Required Contribution (see instructions) of Lowest Cost Monthly Premium, for Self-Only Minimum Value Coverage. Only enter amount if code 1B, 1C, 1D, 1E, 1J or 1K is entered in previous Offer of Coverage field.")]
        decimal? Employee_Contr_Jan_ { get; set; }


        /// <summary>
        /// February amount, DisplayOrder 40, paired with the February offer code at 27.
        /// </summary>
        [ImportExportColumnNameAttribute("15 Employee Required Contribution (see instructions)  February")]
        [DisplayOrderAttribute(40)]
        [ImportExportExampleData("Employee Required Contribution (see instructions) of Lowest Cost Monthly Premium, for Self-Only Minimum Value Coverage. Only enter amount if code 1B, 1C, 1D, 1E, 1J or 1K is entered in previous Offer of Coverage field.")]
        decimal? Employee_Contr_Feb_ { get; set; }

        /// <summary>
        /// March amount at 41; the hint ties it to the March offer code at 28.
        /// </summary>
        [ImportExportColumnNameAttribute("15 Employee Required Contribution (see instructions)  March")]
        [DisplayOrderAttribute(41)]
        [ImportExportExampleData("Employee Required Contribution (see instructions) of Lowest Cost Monthly Premium, for Self-Only Minimum Value Coverage. Only enter amount if code 1B, 1C, 1D, 1E, 1J or 1K is entered in previous Offer of Coverage field.")]
        decimal? Employee_Contr_Mar_ { get; set; }

        /// <summary>
        /// April amount, 38 + 4 = 42.
        /// </summary>
        [ImportExportColumnNameAttribute("15 Employee Required Contribution (see instructions)  April")]
        [DisplayOrderAttribute(42)]
        [ImportExportExampleData("Employee Required Contribution (see instructions) of Lowest Cost Monthly Premium, for Self-Only Minimum Value Coverage. Only enter amount if code 1B, 1C, 1D, 1E, 1J or 1K is entered in previous Offer of Coverage field.")]
        decimal? Employee_Contr_Apr_ { get; set; }

        /// <summary>
        /// May amount at 43, paired with the May code at 30.
        /// </summary>
        [ImportExportColumnNameAttribute("15 Employee Required Contribution (see instructions)  May")]
        [DisplayOrderAttribute(43)]
        [ImportExportExampleData("Employee Required Contribution (see instructions) of Lowest Cost Monthly Premium, for Self-Only Minimum Value Coverage. Only enter amount if code 1B, 1C, 1D, 1E, 1J or 1K is entered in previous Offer of Coverage field.")]
        decimal? Employee_Contr_May_ { get; set; }

        /// <summary>
        /// June amount, DisplayOrder 44.
        /// </summary>
        [ImportExportColumnNameAttribute("15 Employee Required Contribution (see instructions)  June")]
        [DisplayOrderAttribute(44)]
        [ImportExportExampleData("Employee Required Contribution (see instructions) of Lowest Cost Monthly Premium, for Self-Only Minimum Value Coverage. Only enter amount if code 1B, 1C, 1D, 1E, 1J or 1K is entered in previous Offer of Coverage field.")]
        decimal? Employee_Contr_Jun_ { get; set; }

        /// <summary>
        /// July amount at 38 + 7 = 45.
        /// </summary>
        [ImportExportColumnNameAttribute("15 Employee Required Contribution (see instructions)  July")]
        [DisplayOrderAttribute(45)]
        [ImportExportExampleData("Employee Required Contribution (see instructions) of Lowest Cost Monthly Premium, for Self-Only Minimum Value Coverage. Only enter amount if code 1B, 1C, 1D, 1E, 1J or 1K is entered in previous Offer of Coverage field.")]
        decimal? Employee_Contr_Jul_ { get; set; }

        /// <summary>
        /// August amount, DisplayOrder 46, paired with the August code at 33.
        /// </summary>
        [ImportExportColumnNameAttribute("15 Employee Required Contribution (see instructions)  August")]
        [DisplayOrderAttribute(46)]
        [ImportExportExampleData("Employee Required Contribution (see instructions) of Lowest Cost Monthly Premium, for Self-Only Minimum Value Coverage. Only enter amount if code 1B, 1C, 1D, 1E, 1J or 1K is entered in previous Offer of Coverage field.")]
        decimal? Employee_Contr_Aug_ { get; set; }

        /// <summary>
        /// September amount at 47, again spelled Sept in the property name.
        /// </summary>
        [ImportExportColumnNameAttribute("15 Employee Required Contribution (see instructions)  September")]
        [DisplayOrderAttribute(47)]
        [ImportExportExampleData("Employee Required Contribution (see instructions) of Lowest Cost Monthly Premium, for Self-Only Minimum Value Coverage. Only enter amount if code 1B, 1C, 1D, 1E, 1J or 1K is entered in previous Offer of Coverage field.")]
        decimal? Employee_Contr_Sept_ { get; set; }

        /// <summary>
        /// October amount, 38 + 10 = 48.
        /// </summary>
        [ImportExportColumnNameAttribute("15 Employee Required Contribution (see instructions)  October")]
        [DisplayOrderAttribute(48)]
        [ImportExportExampleData("Employee Required Contribution (see instructions) of Lowest Cost Monthly Premium, for Self-Only Minimum Value Coverage. Only enter amount if code 1B, 1C, 1D, 1E, 1J or 1K is entered in previous Offer of Coverage field.")]
        decimal? Employee_Contr_Oct_ { get; set; }

        /// <summary>
        /// November amount at 49, paired with the November code at 36.
        /// </summary>
        [ImportExportColumnNameAttribute("15 Employee Required Contribution (see instructions)  November")]
        [DisplayOrderAttribute(49)]
        [ImportExportExampleData("Employee Required Contribution (see instructions) of Lowest Cost Monthly Premium, for Self-Only Minimum Value Coverage. Only enter amount if code 1B, 1C, 1D, 1E, 1J or 1K is entered in previous Offer of Coverage field.")]
        decimal? Employee_Contr_Nov_ { get; set; }

        /// <summary>
        /// December amount closes the group at 50; the safe-harbor group opens at 51.
        /// </summary>
        [ImportExportColumnNameAttribute("15 Employee Required Contribution (see instructions)  December")]
        [DisplayOrderAttribute(50)]
        [ImportExportExampleData("Employee Required Contribution (see instructions) of Lowest Cost Monthly Premium, for Self-Only Minimum Value Coverage. Only enter amount if code 1B, 1C, 1D, 1E, 1J or 1K is entered in previous Offer of Coverage field.")]
        decimal? Employee_Contr_Dec_ { get; set; }

        /// <summary>
        /// Safe-harbor group, DisplayOrder 51–63. These are plain strings with neither MaxLength
        /// nor ForceUppercase, unlike the offer codes. Only this all-12 column's hint asks for the
        /// month columns to stay blank.
        /// </summary>
        [ImportExportColumnNameAttribute("16 Section 4980H Safe Harbor and Other Relief (enter code, if applicable) All 12 Months")]
        [DisplayOrderAttribute(51)]
        [ImportExportExampleData("Applicable Section 4980H Safe Harbor (enter code, if applicable). If a code is entered for all 12 months, all other month fields should be blank.")]
        string Safe_Habor_Other_Relieve_ { get; set; }

        /// <summary>
        /// January code at 51 + 1 = 52, two groups (26 places) after the January offer code at 26.
        /// </summary>
        [ImportExportColumnNameAttribute("16 Section 4980H Safe Harbor and Other Relief (enter code, if applicable) January")]
        [DisplayOrderAttribute(52)]
        [ImportExportExampleData("Applicable Section 4980H Safe Harbor (enter code, if applicable)")]
        string Section_4980H_Jan_ { get; set; }

        /// <summary>
        /// February code, DisplayOrder 53.
        /// </summary>
        [ImportExportColumnNameAttribute("16 Section 4980H Safe Harbor and Other Relief (enter code, if applicable) February")]
        [DisplayOrderAttribute(53)]
        [ImportExportExampleData("Applicable Section 4980H Safe Harbor (enter code, if applicable)")]
        string Section_4980H_Feb_ { get; set; }

        /// <summary>
        /// March code at 54.
        /// </summary>
        [ImportExportColumnNameAttribute("16 Section 4980H Safe Harbor and Other Relief (enter code, if applicable) March")]
        [DisplayOrderAttribute(54)]
        [ImportExportExampleData("Applicable Section 4980H Safe Harbor (enter code, if applicable)")]
        string Section_4980H_Mar_ { get; set; }


        /// <summary>
        /// April code, 51 + 4 = 55.
        /// </summary>
        [ImportExportColumnNameAttribute("16 Section 4980H Safe Harbor and Other Relief (enter code, if applicable) April")]
        [DisplayOrderAttribute(55)]
        [ImportExportExampleData("Applicable Section 4980H Safe Harbor (enter code, if applicable)")]
        string Section_4980H_Apr_ { get; set; }

        /// <summary>
        /// May code at 56.
        /// </summary>
        [ImportExportColumnNameAttribute("16 Section 4980H Safe Harbor and Other Relief (enter code, if applicable) May")]
        [DisplayOrderAttribute(56)]
        [ImportExportExampleData("Applicable Section 4980H Safe Harbor (enter code, if applicable)")]
        string Section_4980H_May_ { get; set; }

        /// <summary>
        /// June code, DisplayOrder 57.
        /// </summary>
        [ImportExportColumnNameAttribute("16 Section 4980H Safe Harbor and Other Relief (enter code, if applicable) June")]
        [DisplayOrderAttribute(57)]
        [ImportExportExampleData("Applicable Section 4980H Safe Harbor (enter code, if applicable)")]
        string Section_4980H_Jun_ { get; set; }


        /// <summary>
        /// July code at 51 + 7 = 58.
        /// </summary>
        [ImportExportColumnNameAttribute("16 Section 4980H Safe Harbor and Other Relief (enter code, if applicable) July")]
        [DisplayOrderAttribute(58)]
        [ImportExportExampleData("Applicable Section 4980H Safe Harbor (enter code, if applicable)")]
        string Section_4980H_Jul_ { get; set; }

        /// <summary>
        /// August code, DisplayOrder 59.
        /// </summary>
        [ImportExportColumnNameAttribute("16 Section 4980H Safe Harbor and Other Relief (enter code, if applicable) August")]
        [DisplayOrderAttribute(59)]
        [ImportExportExampleData("Applicable Section 4980H Safe Harbor (enter code, if applicable)")]
        string Section_4980H_Aug_ { get; set; }

        /// <summary>
        /// September code at 60, with the Sept abbreviation in its name.
        /// </summary>
        [ImportExportColumnNameAttribute("16 Section 4980H Safe Harbor and Other Relief (enter code, if applicable) September")]
        [DisplayOrderAttribute(60)]
        [ImportExportExampleData("Applicable Section 4980H Safe Harbor (enter code, if applicable)")]
        string Section_4980H_Sept_ { get; set; }


        /// <summary>
        /// October code, 51 + 10 = 61.
        /// </summary>
        [ImportExportColumnNameAttribute("16 Section 4980H Safe Harbor and Other Relief (enter code, if applicable) October")]
        [DisplayOrderAttribute(61)]
        [ImportExportExampleData("Applicable Section 4980H Safe Harbor (enter code, if applicable)")]
        string Section_4980H_Oct_ { get; set; }

        /// <summary>
        /// November code at 62.
        /// </summary>
        [ImportExportColumnNameAttribute("16 Section 4980H Safe Harbor and Other Relief (enter code, if applicable) November")]
        [DisplayOrderAttribute(62)]
        [ImportExportExampleData("Applicable Section 4980H Safe Harbor (enter code, if applicable)")]
        string Section_4980H_Nov_ { get; set; }

        /// <summary>
        /// December code closes the group at 63; the ZIP group opens at 64.
        /// </summary>
        [ImportExportColumnNameAttribute("16 Section 4980H Safe Harbor and Other Relief (enter code, if applicable) December")]
        [DisplayOrderAttribute(63)]
        [ImportExportExampleData("Applicable Section 4980H Safe Harbor (enter code, if applicable)")]
        string Section_4980H_Dec_ { get; set; }


        /// <summary>
        /// Monthly ZIP group, DisplayOrder 64–76, each capped at 15 characters, one fewer than the
        /// address ZIP columns. The all-12 property is named ZIP_code_, while the month properties
        /// follow a Zip_code_ pattern in lower case.
        /// </summary>
        [ImportExportColumnNameAttribute("17 Zip Code All 12 Months")]
        [DisplayOrderAttribute(64)]
        [ImportExportExampleData("Employer's ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [MaxLength(15)]
        string ZIP_code_ { get; set; }

        /// <summary>
        /// January ZIP at 64 + 1 = 65; the header has a single space after 17, while the later
        /// month headers have two or three.
        /// </summary>
        [ImportExportColumnNameAttribute("17 Zip Code January")]
        [DisplayOrderAttribute(65)]
        [ImportExportExampleData("Employer's ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [MaxLength(15)]
        string Zip_code_january_ { get; set; }

        /// <summary>
        /// February ZIP, DisplayOrder 66; 12345-6789 (10 characters) fits the 15-character width.
        /// </summary>
        [ImportExportColumnNameAttribute("17  Zip Code February")]
        [DisplayOrderAttribute(66)]
        [ImportExportExampleData("Employer's ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [MaxLength(15)]
        string Zip_code_february_ { get; set; }

        /// <summary>
        /// March ZIP at 67.
        /// </summary>
        [ImportExportColumnNameAttribute("17  Zip Code March")]
        [DisplayOrderAttribute(67)]
        [ImportExportExampleData("Employer's ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [MaxLength(15)]
        string Zip_code_march_ { get; set; }

        /// <summary>
        /// April ZIP, 64 + 4 = 68; its header text has three spaces after 17.
        /// </summary>
        [ImportExportColumnNameAttribute("17   Zip Code April")]
        [DisplayOrderAttribute(68)]
        [ImportExportExampleData("Employer's ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [MaxLength(15)]
        string Zip_code_april_ { get; set; }


        /// <summary>
        /// May ZIP at 69.
        /// </summary>
        [ImportExportColumnNameAttribute("17  Zip Code May")]
        [DisplayOrderAttribute(69)]
        [ImportExportExampleData("Employer's ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [MaxLength(15)]
        string Zip_code_may_ { get; set; }

        /// <summary>
        /// June ZIP, DisplayOrder 70.
        /// </summary>
        [ImportExportColumnNameAttribute("17  Zip Code June")]
        [DisplayOrderAttribute(70)]
        [ImportExportExampleData("Employer's ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [MaxLength(15)]
        string Zip_code_june_ { get; set; }


        /// <summary>
        /// July ZIP at 71, the last month spelled out in full in its property name.
        /// </summary>
        [ImportExportColumnNameAttribute("17  Zip Code July")]
        [DisplayOrderAttribute(71)]
        [ImportExportExampleData("Employer's ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [MaxLength(15)]
        string Zip_code_july_ { get; set; }

        /// <summary>
        /// August ZIP, DisplayOrder 72; from here the property names use short month forms: aug,
        /// sept, oct, nov, dec.
        /// </summary>
        [ImportExportColumnNameAttribute("17  Zip Code August")]
        [DisplayOrderAttribute(72)]
        [ImportExportExampleData("Employer's ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [MaxLength(15)]
        string Zip_code_aug_ { get; set; }

        /// <summary>
        /// September ZIP at 64 + 9 = 73.
        /// </summary>
        [ImportExportColumnNameAttribute("17  Zip Code September")]
        [DisplayOrderAttribute(73)]
        [ImportExportExampleData("Employer's ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [MaxLength(15)]
        string Zip_code_sept_ { get; set; }


        /// <summary>
        /// October ZIP, DisplayOrder 74.
        /// </summary>
        [ImportExportColumnNameAttribute("17  Zip Code October")]
        [DisplayOrderAttribute(74)]
        [ImportExportExampleData("Employer's ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [MaxLength(15)]
        string Zip_code_oct_ { get; set; }

        /// <summary>
        /// November ZIP at 75.
        /// </summary>
        [ImportExportColumnNameAttribute("17  Zip Code November")]
        [DisplayOrderAttribute(75)]
        [ImportExportExampleData("Employer's ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [MaxLength(15)]
        string Zip_code_nov_ { get; set; }

        /// <summary>
        /// December ZIP closes the group at 76; the self-insured flag follows at 77.
        /// </summary>
        [ImportExportColumnNameAttribute("17  Zip Code December")]
        [DisplayOrderAttribute(76)]
        [ImportExportExampleData("Employer's ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [MaxLength(15)]
        string Zip_code_dec_ { get; set; }

        /// <summary>
        /// A nullable bool with three states: null for a blank cell, true or false. The hint treats
        /// blank as FALSE and makes the thirteen covered-individual blocks that follow depend on
        /// this being TRUE; that dependency is stated only in the hint text.
        /// </summary>
        [ImportExportColumnNameAttribute("Employer Provided Self Insured Coverage")]
        [DisplayOrderAttribute(77)]
        [ImportExportExampleData("Enter TRUE to check the box.  Enter FALSE to leave the box unchecked.  Blank = FALSE. Note: If employer is Self-Insured enter all covered individuals in the subsequent columns.")]
        bool? Covered_individuals_ { get; set; }

        /// <summary>
        /// Covered individual 1 opens at DisplayOrder 78. Block n starts at 78 + 18·(n−1), and its
        /// header prefix is 17 + n, here 18. Each block holds 18 columns: first name, middle
        /// initial, last name, SSN, date of birth, an all-12-months flag, then twelve month flags.
        /// </summary>
        [ImportExportColumnNameAttribute("18 First Name 1")]
        [DisplayOrderAttribute(78)]
        [ImportExportExampleData("Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes ('). Only enter Covered Individual if Employer is Self-Insured and Employer Provided Self Insured has TRUE entered, otherwise leave blank.")]
        [MaxLength(20)]
        string Covered_FirstName1_ { get; set; }


        /// <summary>
        /// Capped at 1 character, unlike the employee middle name's 20; the hint asks for one
        /// letter A–Z.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Middle Initial 1")]
        [DisplayOrderAttribute(79)]
        [ImportExportExampleData("Middle Initial may only contain one A-Z character.")]
        [MaxLength(1)]
        string Covered_MiddleInitial1_ { get; set; }


        /// <summary>
        /// Width 20, equal to the first name; DisplayOrder 80 is the block start 78 plus 2.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Last Name 1")]
        [DisplayOrderAttribute(80)]
        [ImportExportExampleData("Last Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes (')")]
        [MaxLength(20)]
        string Covered_LastName1_ { get; set; }

        /// <summary>
        /// MaxLength 11 fits XXX-XX-XXXX exactly: 9 digits plus 2 hyphens. The hint requires the
        /// hyphens, though 9 bare digits also fit the width.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Covered Individual 1 SSN")]
        [DisplayOrderAttribute(81)]
        [ImportExportExampleData("Only enter Covered Individual SSN if employer is Self-Insured and Employer Provided Self Insured is TRUE. SSN must be 9 numeric digits and include hypen(s). Format as an SSN XXX-XX-XXXX.")]
        [MaxLength(11)]
        string Covered_SSN_TIN1_ { get; set; }


        /// <summary>
        /// A nullable DateTime, so a missing date stays null. The hint asks for MM/DD/YYYY, so
        /// 07/04/1985 reads as July 4, and wants a date only when the SSN is absent.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Covered Individual 1 Date of Birth")]
        [DisplayOrderAttribute(82)]
        [ImportExportExampleData("Only enter covered individual date of birth if SSN not provided and employer is Self-Insured and Employer Provided Self Insured marked TRUE. Format Date of birth as MM/DD/YYYY.")]
        DateTime? Covered_DOB1_ { get; set; }


        /// <summary>
        /// All-12 flag at 83 + 18·(n−1), here 83. Month m of block n then sits at that value plus
        /// m.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Covered Individual 1 All 12 Months")]
        [DisplayOrderAttribute(83)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Covered_all_12_months1_ { get; set; }

        /// <summary>
        /// January for individual 1: 83 + 1 = 84. The property is named Jan1_, so individual 11's
        /// January (Jan11_) differs only by the extra digit.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Covered Individual 1 January")]
        [DisplayOrderAttribute(84)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jan1_ { get; set; }

        /// <summary>
        /// February, 83 + 2 = 85.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Covered Individual 1 February")]
        [DisplayOrderAttribute(85)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Feb1_ { get; set; }

        /// <summary>
        /// March, DisplayOrder 86.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Covered Individual 1 March")]
        [DisplayOrderAttribute(86)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Mar1_ { get; set; }

        /// <summary>
        /// April, 83 + 4 = 87.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Covered Individual 1 April")]
        [DisplayOrderAttribute(87)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Apr1_ { get; set; }

        /// <summary>
        /// May, DisplayOrder 88.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Covered Individual 1 May")]
        [DisplayOrderAttribute(88)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? May1_ { get; set; }

        /// <summary>
        /// June, 83 + 6 = 89.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Covered Individual 1 June")]
        [DisplayOrderAttribute(89)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jun1_ { get; set; }

        /// <summary>
        /// July, DisplayOrder 90.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Covered Individual 1 July")]
        [DisplayOrderAttribute(90)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jul1_ { get; set; }

        /// <summary>
        /// August, 83 + 8 = 91.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Covered Individual 1 August")]
        [DisplayOrderAttribute(91)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Aug1_ { get; set; }

        /// <summary>
        /// September at 92; covered-individual months use the abbreviation Sep, not Sept.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Covered Individual 1 September")]
        [DisplayOrderAttribute(92)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Sep1_ { get; set; }


        /// <summary>
        /// October, 83 + 10 = 93.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Covered Individual 1 October")]
        [DisplayOrderAttribute(93)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Oct1_ { get; set; }


        /// <summary>
        /// November, DisplayOrder 94.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Covered Individual 1 November")]
        [DisplayOrderAttribute(94)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Nov1_ { get; set; }

        /// <summary>
        /// December closes block 1 at 95; block 2 starts at 95 + 1 = 96.
        /// </summary>
        [ImportExportColumnNameAttribute("18 Covered Individual 1 December")]
        [DisplayOrderAttribute(95)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Dec1_ { get; set; }


        /// <summary>
        /// Covered individual 2: 78 + 18·1 = 96, header prefix 17 + 2 = 19. Same 18-column layout
        /// as block 1.
        /// </summary>
        [ImportExportColumnNameAttribute("19 First Name 2")]
        [DisplayOrderAttribute(96)]
        [ImportExportExampleData("Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes ('). Only enter Covered Individual if Employer is Self-Insured and Employer Provided Self Insured has TRUE entered, otherwise leave blank.")]
        [MaxLength(20)]
        string Covered_FirstName2_ { get; set; }

        /// <summary>
        /// One-character middle initial, DisplayOrder 97.
        /// </summary>
        [ImportExportColumnNameAttribute("19 Middle Initial 2")]
        [DisplayOrderAttribute(97)]
        [ImportExportExampleData("Middle Initial may only contain one A-Z character.")]
        [MaxLength(1)]
        string Covered_MiddleInitial2_ { get; set; }


        /// <summary>
        /// Last name at 98, 20 characters wide.
        /// </summary>
        [ImportExportColumnNameAttribute("19 Last Name 2")]
        [DisplayOrderAttribute(98)]
        [ImportExportExampleData("Last Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes (')")]
        [MaxLength(20)]
        string Covered_LastName2_ { get; set; }
        /// <summary>
        /// SSN at 99, again capped at the 11 characters of XXX-XX-XXXX.
        /// </summary>
        [ImportExportColumnNameAttribute("19 Covered Individual 2 SSN")]
        [DisplayOrderAttribute(99)]
        [ImportExportExampleData("Only enter Covered Individual SSN if employer is Self-Insured and Employer Provided Self Insured is TRUE. SSN must be 9 numeric digits and include hypen(s). Format as an SSN XXX-XX-XXXX.")]
        [MaxLength(11)]
        string Covered_SSN_TIN2_ { get; set; }

        /// <summary>
        /// Date of birth at 100; per the hint it is used only when this individual's SSN is blank.
        /// </summary>
        [ImportExportColumnNameAttribute("19 Covered Individual 2 Date of Birth")]
        [DisplayOrderAttribute(100)]
        [ImportExportExampleData("Only enter covered individual date of birth if SSN not provided and employer is Self-Insured and Employer Provided Self Insured marked TRUE. Format Date of birth as MM/DD/YYYY.")]
        DateTime? Covered_DOB2_ { get; set; }


        /// <summary>
        /// All-12 flag at 83 + 18 = 101; month m of this block is at 101 + m.
        /// </summary>
        [ImportExportColumnNameAttribute("19 Covered Individual 2 All 12 Months")]
        [DisplayOrderAttribute(101)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Covered_all_12_months2_ { get; set; }

        /// <summary>
        /// January, 101 + 1 = 102.
        /// </summary>
        [ImportExportColumnNameAttribute("19 Covered Individual 2 January")]
        [DisplayOrderAttribute(102)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jan2_ { get; set; }

        [ImportExportColumnNameAttribute("19 Covered Individual 2 February")]
        [DisplayOrderAttribute(103)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Feb2_ { get; set; }

        [ImportExportColumnNameAttribute("19 Covered Individual 2 March")]
        [DisplayOrderAttribute(104)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Mar2_ { get; set; }

        [ImportExportColumnNameAttribute("19 Covered Individual 2 April")]
        [DisplayOrderAttribute(105)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Apr2_ { get; set; }

        [ImportExportColumnNameAttribute("19 Covered Individual 2 May")]
        [DisplayOrderAttribute(106)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? May2_ { get; set; }

        [ImportExportColumnNameAttribute("19 Covered Individual 2 June")]
        [DisplayOrderAttribute(107)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jun2_ { get; set; }

        [ImportExportColumnNameAttribute("19 Covered Individual 2 July")]
        [DisplayOrderAttribute(108)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jul2_ { get; set; }

        [ImportExportColumnNameAttribute("19 Covered Individual 2 August")]
        [DisplayOrderAttribute(109)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Aug2_ { get; set; }

        /// <summary>
        /// September, 101 + 9 = 110.
        /// </summary>
        [ImportExportColumnNameAttribute("19 Covered Individual 2 September")]
        [DisplayOrderAttribute(110)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Sep2_ { get; set; }




        [ImportExportColumnNameAttribute("19 Covered Individual 2 October")]
        [DisplayOrderAttribute(111)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Oct2_ { get; set; }


        [ImportExportColumnNameAttribute("19 Covered Individual 2 November")]
        [DisplayOrderAttribute(112)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Nov2_ { get; set; }

        /// <summary>
        /// December closes block 2 at 113.
        /// </summary>
        [ImportExportColumnNameAttribute("19 Covered Individual 2 December")]
        [DisplayOrderAttribute(113)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Dec2_ { get; set; }

        /// <summary>
        /// Covered individual 3: 78 + 18·2 = 114, header prefix 20.
        /// </summary>
        [ImportExportColumnNameAttribute("20 First Name 3")]
        [DisplayOrderAttribute(114)]
        [ImportExportExampleData("Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes ('). Only enter Covered Individual if Employer is Self-Insured and Employer Provided Self Insured has TRUE entered, otherwise leave blank.")]
        [MaxLength(20)]
        string Covered_FirstName3_ { get; set; }


        [ImportExportColumnNameAttribute("20 Middle Initial 3")]
        [DisplayOrderAttribute(115)]
        [ImportExportExampleData("Middle Initial may only contain one A-Z character.")]
        [MaxLength(1)]
        string Covered_MiddleInitial3_ { get; set; }

        [ImportExportColumnNameAttribute("20 Last Name 3")]
        [DisplayOrderAttribute(116)]
        [ImportExportExampleData("Last Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes (')")]
        [MaxLength(20)]
        string Covered_LastName3_ { get; set; }
        /// <summary>
        /// SSN at 117, 11 characters wide like every covered-individual SSN.
        /// </summary>
        [ImportExportColumnNameAttribute("20 Covered Individual 3 SSN")]
        [DisplayOrderAttribute(117)]
        [ImportExportExampleData("Only enter Covered Individual SSN if employer is Self-Insured and Employer Provided Self Insured is TRUE. SSN must be 9 numeric digits and include hypen(s). Format as an SSN XXX-XX-XXXX.")]
        [MaxLength(11)]
        string Covered_SSN_TIN3_ { get; set; }

        /// <summary>
        /// Date of birth at 118, null when left blank.
        /// </summary>
        [ImportExportColumnNameAttribute("20 Covered Individual 3 Date of Birth")]
        [DisplayOrderAttribute(118)]
        [ImportExportExampleData("Only enter covered individual date of birth if SSN not provided and employer is Self-Insured and Employer Provided Self Insured marked TRUE. Format Date of birth as MM/DD/YYYY.")]
        DateTime? Covered_DOB3_ { get; set; }


        /// <summary>
        /// All-12 flag at 83 + 36 = 119; months run 120–131.
        /// </summary>
        [ImportExportColumnNameAttribute("20 Covered Individual 3 All 12 Months")]
        [DisplayOrderAttribute(119)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Covered_all_12_months3_ { get; set; }

        /// <summary>
        /// January, 119 + 1 = 120.
        /// </summary>
        [ImportExportColumnNameAttribute("20 Covered Individual 3 January")]
        [DisplayOrderAttribute(120)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jan3_ { get; set; }

        [ImportExportColumnNameAttribute("20 Covered Individual 3 February")]
        [DisplayOrderAttribute(121)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Feb3_ { get; set; }

        [ImportExportColumnNameAttribute("20 Covered Individual 3 March")]
        [DisplayOrderAttribute(122)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Mar3_ { get; set; }

        [ImportExportColumnNameAttribute("20 Covered Individual 3 April")]
        [DisplayOrderAttribute(123)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Apr3_ { get; set; }

        [ImportExportColumnNameAttribute("20 Covered Individual 3 May")]
        [DisplayOrderAttribute(124)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? May3_ { get; set; }

        [ImportExportColumnNameAttribute("20 Covered Individual 3 June")]
        [DisplayOrderAttribute(125)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jun3_ { get; set; }

        [ImportExportColumnNameAttribute("20 Covered Individual 3 July")]
        [DisplayOrderAttribute(126)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jul3_ { get; set; }


        [ImportExportColumnNameAttribute("20 Covered Individual 3 August")]
        [DisplayOrderAttribute(127)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Aug3_ { get; set; }

        [ImportExportColumnNameAttribute("20 Covered Individual 3 September")]
        [DisplayOrderAttribute(128)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Sep3_ { get; set; }


        [ImportExportColumnNameAttribute("20 Covered Individual 3 October")]
        [DisplayOrderAttribute(129)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Oct3_ { get; set; }


        [ImportExportColumnNameAttribute("20 Covered Individual 3 November")]
        [DisplayOrderAttribute(130)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Nov3_ { get; set; }

        /// <summary>
        /// December closes block 3 at 131.
        /// </summary>
        [ImportExportColumnNameAttribute("20 Covered Individual 3 December")]
        [DisplayOrderAttribute(131)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Dec3_ { get; set; }
        /// <summary>
        /// Covered individual 4: 78 + 18·3 = 132, header prefix 21.
        /// </summary>
        [ImportExportColumnNameAttribute("21 First Name 4")]
        [DisplayOrderAttribute(132)]
        [ImportExportExampleData("Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes ('). Only enter Covered Individual if Employer is Self-Insured and Employer Provided Self Insured has TRUE entered, otherwise leave blank.")]
        [MaxLength(20)]
        string Covered_FirstName4_ { get; set; }


        [ImportExportColumnNameAttribute("21 Middle Initial 4")]
        [DisplayOrderAttribute(133)]
        [ImportExportExampleData("Middle Initial may only contain one A-Z character.")]
        [MaxLength(1)]
        string Covered_MiddleInitial4_ { get; set; }

        [ImportExportColumnNameAttribute("21 Last Name 4")]
        [DisplayOrderAttribute(134)]
        [ImportExportExampleData("Last Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes (')")]
        [MaxLength(20)]
        string Covered_LastName4_ { get; set; }

        /// <summary>
        /// SSN at 135.
        /// </summary>
        [ImportExportColumnNameAttribute("21 Covered Individual 4 SSN")]
        [DisplayOrderAttribute(135)]
        [ImportExportExampleData("Only enter Covered Individual SSN if employer is Self-Insured and Employer Provided Self Insured is TRUE. SSN must be 9 numeric digits and include hypen(s). Format as an SSN XXX-XX-XXXX.")]
        [MaxLength(11)]
        string Covered_SSN_TIN4_ { get; set; }

        /// <summary>
        /// Date of birth at 136; 03/15/1990 in the hinted format is March 15.
        /// </summary>
        [ImportExportColumnNameAttribute("21 Covered Individual 4 Date of Birth")]
        [DisplayOrderAttribute(136)]
        [ImportExportExampleData("Only enter covered individual date of birth if SSN not provided and employer is Self-Insured and Employer Provided Self Insured marked TRUE. Format Date of birth as MM/DD/YYYY.")]
        DateTime? Covered_DOB4_ { get; set; }


        /// <summary>
        /// All-12 flag at 83 + 54 = 137; months run 138–149.
        /// </summary>
        [ImportExportColumnNameAttribute("21 Covered Individual 4 All 12 Months")]
        [DisplayOrderAttribute(137)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Covered_all_12_months4_ { get; set; }

        /// <summary>
        /// January, 137 + 1 = 138.
        /// </summary>
        [ImportExportColumnNameAttribute("21 Covered Individual 4 January")]
        [DisplayOrderAttribute(138)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jan4_ { get; set; }

        [ImportExportColumnNameAttribute("21 Covered Individual 4 February")]
        [DisplayOrderAttribute(139)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Feb4_ { get; set; }

        [ImportExportColumnNameAttribute("21 Covered Individual 4 March")]
        [DisplayOrderAttribute(140)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Mar4_ { get; set; }

        [ImportExportColumnNameAttribute("21 Covered Individual 4 April")]
        [DisplayOrderAttribute(141)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Apr4_ { get; set; }

        [ImportExportColumnNameAttribute("21 Covered Individual 4 May")]
        [DisplayOrderAttribute(142)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? May4_ { get; set; }

        [ImportExportColumnNameAttribute("21 Covered Individual 4 June")]
        [DisplayOrderAttribute(143)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jun4_ { get; set; }

        [ImportExportColumnNameAttribute("21 Covered Individual 4 July")]
        [DisplayOrderAttribute(144)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jul4_ { get; set; }

        [ImportExportColumnNameAttribute("21 Covered Individual 4 August")]
        [DisplayOrderAttribute(145)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Aug4_ { get; set; }

        [ImportExportColumnNameAttribute("21 Covered Individual 4 September")]
        [DisplayOrderAttribute(146)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Sep4_ { get; set; }


        [ImportExportColumnNameAttribute("21 Covered Individual 4 October")]
        [DisplayOrderAttribute(147)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Oct4_ { get; set; }

        [ImportExportColumnNameAttribute("21 Covered Individual 4 November")]
        [DisplayOrderAttribute(148)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Nov4_ { get; set; }

        /// <summary>
        /// December closes block 4 at 149.
        /// </summary>
        [ImportExportColumnNameAttribute("21 Covered Individual 4 December")]
        [DisplayOrderAttribute(149)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Dec4_ { get; set; }
        /// <summary>
        /// Covered individual 5: 78 + 18·4 = 150, header prefix 22.
        /// </summary>
        [ImportExportColumnNameAttribute("22 First Name 5")]
        [DisplayOrderAttribute(150)]
        [ImportExportExampleData("Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes ('). Only enter Covered Individual if Employer is Self-Insured and Employer Provided Self Insured has TRUE entered, otherwise leave blank.")]
        [MaxLength(20)]
        string Covered_FirstName5_ { get; set; }


        [ImportExportColumnNameAttribute("22 Middle Initial 5")]
        [DisplayOrderAttribute(151)]
        [ImportExportExampleData("Middle Initial may only contain one A-Z character.")]
        [MaxLength(1)]
        string Covered_MiddleInitial5_ { get; set; }


        [ImportExportColumnNameAttribute("22 Last Name 5")]
        [DisplayOrderAttribute(152)]
        [ImportExportExampleData("Last Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes (')")]
        [MaxLength(20)]
        string Covered_LastName5_ { get; set; }
        /// <summary>
        /// SSN at 153.
        /// </summary>
        [ImportExportColumnNameAttribute("22 Covered Individual 5 SSN")]
        [DisplayOrderAttribute(153)]
        [ImportExportExampleData("Only enter Covered Individual SSN if employer is Self-Insured and Employer Provided Self Insured is TRUE. SSN must be 9 numeric digits and include hypen(s). Format as an SSN XXX-XX-XXXX.")]
        [MaxLength(11)]
        string Covered_SSN_TIN5_ { get; set; }

        /// <summary>
        /// Date of birth at 154.
        /// </summary>
        [ImportExportColumnNameAttribute("22 Covered Individual 5 Date of Birth")]
        [DisplayOrderAttribute(154)]
        [ImportExportExampleData("Only enter covered individual date of birth if SSN not provided and employer is Self-Insured and Employer Provided Self Insured marked TRUE. Format Date of birth as MM/DD/YYYY.")]
        DateTime? Covered_DOB5_ { get; set; }


        /// <summary>
        /// All-12 flag at 83 + 72 = 155; months run 156–167.
        /// </summary>
        [ImportExportColumnNameAttribute("22 Covered Individual 5 All 12 Months")]
        [DisplayOrderAttribute(155)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Covered_all_12_months5_ { get; set; }

        /// <summary>
        /// January, 155 + 1 = 156.
        /// </summary>
        [ImportExportColumnNameAttribute("22 Covered Individual 5 January")]
        [DisplayOrderAttribute(156)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jan5_ { get; set; }

        [ImportExportColumnNameAttribute("22 Covered Individual 5 February")]
        [DisplayOrderAttribute(157)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Feb5_ { get; set; }

        [ImportExportColumnNameAttribute("22 Covered Individual 5 March")]
        [DisplayOrderAttribute(158)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Mar5_ { get; set; }

        [ImportExportColumnNameAttribute("22 Covered Individual 5 April")]
        [DisplayOrderAttribute(159)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Apr5_ { get; set; }

        [ImportExportColumnNameAttribute("22 Covered Individual 5 May")]
        [DisplayOrderAttribute(160)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? May5_ { get; set; }

        [ImportExportColumnNameAttribute("22 Covered Individual 5 June")]
        [DisplayOrderAttribute(161)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jun5_ { get; set; }

        [ImportExportColumnNameAttribute("22 Covered Individual 5 July")]
        [DisplayOrderAttribute(162)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jul5_ { get; set; }

        [ImportExportColumnNameAttribute("22 Covered Individual 5 August")]
        [DisplayOrderAttribute(163)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Aug5_ { get; set; }

        [ImportExportColumnNameAttribute("22 Covered Individual 5 September")]
        [DisplayOrderAttribute(164)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Sep5_ { get; set; }


        [ImportExportColumnNameAttribute("22 Covered Individual 5 October")]
        [DisplayOrderAttribute(165)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Oct5_ { get; set; }

        [ImportExportColumnNameAttribute("22 Covered Individual 5 November")]
        [DisplayOrderAttribute(166)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Nov5_ { get; set; }

        /// <summary>
        /// December closes block 5 at 167.
        /// </summary>
        [ImportExportColumnNameAttribute("22 Covered Individual 5 December")]
        [DisplayOrderAttribute(167)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Dec5_ { get; set; }
        /// <summary>
        /// Covered individual 6: 78 + 18·5 = 168, header prefix 23.
        /// </summary>
        [ImportExportColumnNameAttribute("23 First Name 6")]
        [DisplayOrderAttribute(168)]
        [ImportExportExampleData("Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes ('). Only enter Covered Individual if Employer is Self-Insured and Employer Provided Self Insured has TRUE entered, otherwise leave blank.")]
        [MaxLength(20)]
        string Covered_FirstName6_ { get; set; }


        [ImportExportColumnNameAttribute("23 Middle Initial 6")]
        [DisplayOrderAttribute(169)]
        [ImportExportExampleData("Middle Initial may only contain one A-Z character.")]
        [MaxLength(1)]
        string Covered_MiddleInitial6_ { get; set; }

        [ImportExportColumnNameAttribute("23 Last Name 6")]
        [DisplayOrderAttribute(170)]
        [ImportExportExampleData("Last Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes (')")]
        [MaxLength(20)]
        string Covered_LastName6_ { get; set; }
        /// <summary>
        /// SSN at 171.
        /// </summary>
        [ImportExportColumnNameAttribute("23 Covered Individual 6 SSN")]
        [DisplayOrderAttribute(171)]
        [ImportExportExampleData("Only enter Covered Individual SSN if employer is Self-Insured and Employer Provided Self Insured is TRUE. SSN must be 9 numeric digits and include hypen(s). Format as an SSN XXX-XX-XXXX.")]
        [MaxLength(11)]
        string Covered_SSN_TIN6_ { get; set; }

        /// <summary>
        /// Date of birth at 172.
        /// </summary>
        [ImportExportColumnNameAttribute("23 Covered Individual 6 Date of Birth")]
        [DisplayOrderAttribute(172)]
        [ImportExportExampleData("Only enter covered individual date of birth if SSN not provided and employer is Self-Insured and Employer Provided Self Insured marked TRUE. Format Date of birth as MM/DD/YYYY.")]
        DateTime? Covered_DOB6_ { get; set; }


        /// <summary>
        /// All-12 flag at 83 + 90 = 173; months run 174–185.
        /// </summary>
        [ImportExportColumnNameAttribute("23 Covered Individual 6 All 12 Months")]
        [DisplayOrderAttribute(173)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Covered_all_12_months6_ { get; set; }

        /// <summary>
        /// January, 173 + 1 = 174.
        /// </summary>
        [ImportExportColumnNameAttribute("23 Covered Individual 6 January")]
        [DisplayOrderAttribute(174)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jan6_ { get; set; }

        [ImportExportColumnNameAttribute("23 Covered Individual 6 February")]
        [DisplayOrderAttribute(175)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Feb6_ { get; set; }

        [ImportExportColumnNameAttribute("23 Covered Individual 6 March")]
        [DisplayOrderAttribute(176)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Mar6_ { get; set; }

        [ImportExportColumnNameAttribute("23 Covered Individual 6 April")]
        [DisplayOrderAttribute(177)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Apr6_ { get; set; }

        [ImportExportColumnNameAttribute("23 Covered Individual 6 May")]
        [DisplayOrderAttribute(178)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? May6_ { get; set; }

        [ImportExportColumnNameAttribute("23 Covered Individual 6 June")]
        [DisplayOrderAttribute(179)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jun6_ { get; set; }

        [ImportExportColumnNameAttribute("23 Covered Individual 6 July")]
        [DisplayOrderAttribute(180)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jul6_ { get; set; }

        [ImportExportColumnNameAttribute("23 Covered Individual 6 August")]
        [DisplayOrderAttribute(181)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Aug6_ { get; set; }

        [ImportExportColumnNameAttribute("23 Covered Individual 6 September")]
        [DisplayOrderAttribute(182)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Sep6_ { get; set; }


        [ImportExportColumnNameAttribute("23 Covered Individual 6 October")]
        [DisplayOrderAttribute(183)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Oct6_ { get; set; }

        [ImportExportColumnNameAttribute("23 Covered Individual 6 November")]
        [DisplayOrderAttribute(184)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Nov6_ { get; set; }

        /// <summary>
        /// December closes block 6 at 185.
        /// </summary>
        [ImportExportColumnNameAttribute("23 Covered Individual 6 December")]
        [DisplayOrderAttribute(185)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Dec6_ { get; set; }
        /// <summary>
        /// Covered individual 7: 78 + 18·6 = 186, header prefix 24.
        /// </summary>
        [ImportExportColumnNameAttribute("24 First Name 7")]
        [DisplayOrderAttribute(186)]
        [ImportExportExampleData("Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes ('). Only enter Covered Individual if Employer is Self-Insured and Employer Provided Self Insured has TRUE entered, otherwise leave blank.")]
        [MaxLength(20)]
        string Covered_FirstName7_ { get; set; }


        [ImportExportColumnNameAttribute("24 Middle Initial 7")]
        [DisplayOrderAttribute(187)]
        [ImportExportExampleData("Middle Initial may only contain one A-Z character.")]
        [MaxLength(1)]
        string Covered_MiddleInitial7_ { get; set; }

        [ImportExportColumnNameAttribute("24 Last Name 7")]
        [DisplayOrderAttribute(188)]
        [ImportExportExampleData("Last Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes (')")]
        [MaxLength(20)]
        string Covered_LastName7_ { get; set; }
        /// <summary>
        /// SSN at 189.
        /// </summary>
        [ImportExportColumnNameAttribute("24 Covered Individual 7 SSN")]
        [DisplayOrderAttribute(189)]
        [ImportExportExampleData("Only enter Covered Individual SSN if employer is Self-Insured and Employer Provided Self Insured is TRUE. SSN must be 9 numeric digits and include hypen(s). Format as an SSN XXX-XX-XXXX.")]
        [MaxLength(11)]
        string Covered_SSN_TIN7_ { get; set; }

        /// <summary>
        /// Date of birth at 190.
        /// </summary>
        [ImportExportColumnNameAttribute("24 Covered Individual 7 Date of Birth")]
        [DisplayOrderAttribute(190)]
        [ImportExportExampleData("Only enter covered individual date of birth if SSN not provided and employer is Self-Insured and Employer Provided Self Insured marked TRUE. Format Date of birth as MM/DD/YYYY.")]
        DateTime? Covered_DOB7_ { get; set; }


        /// <summary>
        /// All-12 flag at 83 + 108 = 191; months run 192–203.
        /// </summary>
        [ImportExportColumnNameAttribute("24 Covered Individual 7 All 12 Months")]
        [DisplayOrderAttribute(191)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Covered_all_12_months7_ { get; set; }

        /// <summary>
        /// January, 191 + 1 = 192.
        /// </summary>
        [ImportExportColumnNameAttribute("24 Covered Individual 7 January")]
        [DisplayOrderAttribute(192)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jan7_ { get; set; }

        [ImportExportColumnNameAttribute("24 Covered Individual 7 February")]
        [DisplayOrderAttribute(193)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Feb7_ { get; set; }

        [ImportExportColumnNameAttribute("24 Covered Individual 7 March")]
        [DisplayOrderAttribute(194)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Mar7_ { get; set; }

        [ImportExportColumnNameAttribute("24 Covered Individual 7 April")]
        [DisplayOrderAttribute(195)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Apr7_ { get; set; }

        [ImportExportColumnNameAttribute("24 Covered Individual 7 May")]
        [DisplayOrderAttribute(196)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? May7_ { get; set; }

        [ImportExportColumnNameAttribute("24 Covered Individual 7 June")]
        [DisplayOrderAttribute(197)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jun7_ { get; set; }

        [ImportExportColumnNameAttribute("24 Covered Individual 7 July")]
        [DisplayOrderAttribute(198)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jul7_ { get; set; }

        [ImportExportColumnNameAttribute("24 Covered Individual 7 August")]
        [DisplayOrderAttribute(199)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Aug7_ { get; set; }

        [ImportExportColumnNameAttribute("24 Covered Individual 7 September")]
        [DisplayOrderAttribute(200)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Sep7_ { get; set; }


        [ImportExportColumnNameAttribute("24 Covered Individual 7 October")]
        [DisplayOrderAttribute(201)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Oct7_ { get; set; }

        [ImportExportColumnNameAttribute("24 Covered Individual 7 November")]
        [DisplayOrderAttribute(202)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Nov7_ { get; set; }

        /// <summary>
        /// December closes block 7 at 203.
        /// </summary>
        [ImportExportColumnNameAttribute("24 Covered Individual 7 December")]
        [DisplayOrderAttribute(203)]
        [ImportExportExampleData("Enter TRUE to check the box.  Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Dec7_ { get; set; }
        /// <summary>
        /// Covered individual 8: 78 + 18·7 = 204, header prefix 25.
        /// </summary>
        [ImportExportColumnNameAttribute("25 First Name 8")]
        [DisplayOrderAttribute(204)]
        [ImportExportExampleData("Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes ('). Only enter Covered Individual if Employer is Self-Insured and Employer Provided Self Insured has TRUE entered, otherwise leave blank.")]
        [MaxLength(20)]
        string Covered_FirstName8_ { get; set; }


        [ImportExportColumnNameAttribute("25 Middle Initial 8")]
        [DisplayOrderAttribute(205)]
        [ImportExportExampleData("Middle Initial may only contain one A-Z character.")]
        [MaxLength(1)]
        string Covered_MiddleInitial8_ { get; set; }

        [ImportExportColumnNameAttribute("25 Last Name 8")]
        [DisplayOrderAttribute(206)]
        [ImportExportExampleData("Last Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes (')")]
        [MaxLength(20)]
        string Covered_LastName8_ { get; set; }
        /// <summary>
        /// SSN at 207.
        /// </summary>
        [ImportExportColumnNameAttribute("25 Covered Individual 8 SSN")]
        [DisplayOrderAttribute(207)]
        [ImportExportExampleData("Only enter Covered Individual SSN if employer is Self-Insured and Employer Provided Self Insured is TRUE. SSN must be 9 numeric digits and include hypen(s). Format as an SSN XXX-XX-XXXX.")]
        [MaxLength(11)]
        string Covered_SSN_TIN8_ { get; set; }

        /// <summary>
        /// Date of birth at 208.
        /// </summary>
        [ImportExportColumnNameAttribute("25 Covered Individual 8 Date of Birth")]
        [DisplayOrderAttribute(208)]
        [ImportExportExampleData("Only enter covered individual date of birth if SSN not provided and employer is Self-Insured and Employer Provided Self Insured marked TRUE. Format Date of birth as MM/DD/YYYY.")]
        DateTime? Covered_DOB8_ { get; set; }


        /// <summary>
        /// All-12 flag at 83 + 126 = 209; months run 210–221.
        /// </summary>
        [ImportExportColumnNameAttribute("25 Covered Individual 8 All 12 Months")]
        [DisplayOrderAttribute(209)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Covered_all_12_months8_ { get; set; }

        /// <summary>
        /// January, 209 + 1 = 210.
        /// </summary>
        [ImportExportColumnNameAttribute("25 Covered Individual 8 January")]
        [DisplayOrderAttribute(210)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jan8_ { get; set; }

        [ImportExportColumnNameAttribute("25 Covered Individual 8 February")]
        [DisplayOrderAttribute(211)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Feb8_ { get; set; }

        [ImportExportColumnNameAttribute("25 Covered Individual 8 March")]
        [DisplayOrderAttribute(212)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Mar8_ { get; set; }

        [ImportExportColumnNameAttribute("25 Covered Individual 8 April")]
        [DisplayOrderAttribute(213)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Apr8_ { get; set; }

        [ImportExportColumnNameAttribute("25 Covered Individual 8 May")]
        [DisplayOrderAttribute(214)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? May8_ { get; set; }

        [ImportExportColumnNameAttribute("25 Covered Individual 8 June")]
        [DisplayOrderAttribute(215)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jun8_ { get; set; }

        [ImportExportColumnNameAttribute("25 Covered Individual 8 July")]
        [DisplayOrderAttribute(216)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jul8_ { get; set; }

        [ImportExportColumnNameAttribute("25 Covered Individual 8 August")]
        [DisplayOrderAttribute(217)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Aug8_ { get; set; }

        [ImportExportColumnNameAttribute("25 Covered Individual 8 September")]
        [DisplayOrderAttribute(218)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Sep8_ { get; set; }


        [ImportExportColumnNameAttribute("25 Covered Individual 8 October")]
        [DisplayOrderAttribute(219)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Oct8_ { get; set; }

        [ImportExportColumnNameAttribute("25 Covered Individual 8 November")]
        [DisplayOrderAttribute(220)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Nov8_ { get; set; }

        /// <summary>
        /// December closes block 8 at 221.
        /// </summary>
        [ImportExportColumnNameAttribute("25 Covered Individual 8 December")]
        [DisplayOrderAttribute(221)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Dec8_ { get; set; }

        /// <summary>
        /// Covered individual 9: 78 + 18·8 = 222, header prefix 26.
        /// </summary>
        [ImportExportColumnNameAttribute("26 First Name 9")]
        [DisplayOrderAttribute(222)]
        [ImportExportExampleData("Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes ('). Only enter Covered Individual if Employer is Self-Insured and Employer Provided Self Insured has TRUE entered, otherwise leave blank.")]
        [MaxLength(20)]
        string Covered_FirstName9_ { get; set; }


        /// <summary>
        /// Middle initial at 223; its header text has two spaces before the 9.
        /// </summary>
        [ImportExportColumnNameAttribute("26 Middle Initial  9")]
        [DisplayOrderAttribute(223)]
        [ImportExportExampleData("Middle Initial may only contain one A-Z character.")]
        [MaxLength(1)]
        string Covered_MiddleInitial9_ { get; set; }

        [ImportExportColumnNameAttribute("26 Last Name 9")]
        [DisplayOrderAttribute(224)]
        [ImportExportExampleData("Last Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes (')")]
        [MaxLength(20)]
        string Covered_LastName9_ { get; set; }
        /// <summary>
        /// SSN at 225.
        /// </summary>
        [ImportExportColumnNameAttribute("26 Covered Individual 9 SSN")]
        [DisplayOrderAttribute(225)]
        [ImportExportExampleData("Only enter Covered Individual SSN if employer is Self-Insured and Employer Provided Self Insured is TRUE. SSN must be 9 numeric digits and include hypen(s). Format as an SSN XXX-XX-XXXX.")]
        [MaxLength(11)]
        string Covered_SSN_TIN9_ { get; set; }

        /// <summary>
        /// Date of birth at 226.
        /// </summary>
        [ImportExportColumnNameAttribute("26 Covered Individual 9 Date of Birth")]
        [DisplayOrderAttribute(226)]
        [ImportExportExampleData("Only enter covered individual date of birth if SSN not provided and employer is Self-Insured and Employer Provided Self Insured marked TRUE. Format Date of birth as MM/DD/YYYY.")]
        DateTime? Covered_DOB9_ { get; set; }


        /// <summary>
        /// All-12 flag at 83 + 144 = 227; months run 228–239.
        /// </summary>
        [ImportExportColumnNameAttribute("26 Covered Individual 9 All 12 Months")]
        [DisplayOrderAttribute(227)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Covered_all_12_months9_ { get; set; }

        /// <summary>
        /// January, 227 + 1 = 228.
        /// </summary>
        [ImportExportColumnNameAttribute("26 Covered Individual 9 January")]
        [DisplayOrderAttribute(228)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jan9_ { get; set; }

        [ImportExportColumnNameAttribute("26 Covered Individual 9 February")]
        [DisplayOrderAttribute(229)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Feb9_ { get; set; }

        [ImportExportColumnNameAttribute("26 Covered Individual 9 March")]
        [DisplayOrderAttribute(230)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Mar9_ { get; set; }

        [ImportExportColumnNameAttribute("26 Covered Individual 9 April")]
        [DisplayOrderAttribute(231)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Apr9_ { get; set; }

        [ImportExportColumnNameAttribute("26 Covered Individual 9 May")]
        [DisplayOrderAttribute(232)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? May9_ { get; set; }

        [ImportExportColumnNameAttribute("26 Covered Individual 9 June")]
        [DisplayOrderAttribute(233)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jun9_ { get; set; }

        [ImportExportColumnNameAttribute("26 Covered Individual 9 July")]
        [DisplayOrderAttribute(234)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jul9_ { get; set; }

        [ImportExportColumnNameAttribute("26 Covered Individual 9 August")]
        [DisplayOrderAttribute(235)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Aug9_ { get; set; }

        [ImportExportColumnNameAttribute("26 Covered Individual 9 September")]
        [DisplayOrderAttribute(236)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Sep9_ { get; set; }


        [ImportExportColumnNameAttribute("26 Covered Individual 9 October")]
        [DisplayOrderAttribute(237)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Oct9_ { get; set; }

        [ImportExportColumnNameAttribute("26 Covered Individual 9 November")]
        [DisplayOrderAttribute(238)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Nov9_ { get; set; }

        /// <summary>
        /// December closes block 9 at 239.
        /// </summary>
        [ImportExportColumnNameAttribute("26 Covered Individual 9 December")]
        [DisplayOrderAttribute(239)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Dec9_ { get; set; }
        /// <summary>
        /// Covered individual 10: 78 + 18·9 = 240, header prefix 27. From here the index in
        /// property names has two digits, e.g. Covered_FirstName10_.
        /// </summary>
        [ImportExportColumnNameAttribute("27 First Name 10")]
        [DisplayOrderAttribute(240)]
        [ImportExportExampleData("Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes ('). Only enter Covered Individual if Employer is Self-Insured and Employer Provided Self Insured has TRUE entered, otherwise leave blank.")]
        [MaxLength(20)]
        string Covered_FirstName10_ { get; set; }


        [ImportExportColumnNameAttribute("27 Middle Initial 10")]
        [DisplayOrderAttribute(241)]
        [ImportExportExampleData("Middle Initial may only contain one A-Z character.")]
        [MaxLength(1)]
        string Covered_MiddleInitial10_ { get; set; }

        [ImportExportColumnNameAttribute("27 Last Name 10")]
        [DisplayOrderAttribute(242)]
        [ImportExportExampleData("Last Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes (')")]
        [MaxLength(20)]
        string Covered_LastName10_ { get; set; }
        /// <summary>
        /// SSN at 243.
        /// </summary>
        [ImportExportColumnNameAttribute("27 Covered Individual 10 SSN")]
        [DisplayOrderAttribute(243)]
        [ImportExportExampleData("Only enter Covered Individual SSN if employer is Self-Insured and Employer Provided Self Insured is TRUE. SSN must be 9 numeric digits and include hypen(s). Format as an SSN XXX-XX-XXXX.")]
        [MaxLength(11)]
        string Covered_SSN_TIN10_ { get; set; }

        /// <summary>
        /// Date of birth at 244.
        /// </summary>
        [ImportExportColumnNameAttribute("27 Covered Individual 10 Date of Birth")]
        [DisplayOrderAttribute(244)]
        [ImportExportExampleData("Only enter covered individual date of birth if SSN not provided and employer is Self-Insured and Employer Provided Self Insured marked TRUE. Format Date of birth as MM/DD/YYYY.")]
        DateTime? Covered_DOB10_ { get; set; }


        /// <summary>
        /// All-12 flag at 83 + 162 = 245; months run 246–257.
        /// </summary>
        [ImportExportColumnNameAttribute("27 Covered Individual 10 All 12 Months")]
        [DisplayOrderAttribute(245)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Covered_all_12_months10_ { get; set; }

        /// <summary>
        /// January, 245 + 1 = 246, property Jan10_.
        /// </summary>
        [ImportExportColumnNameAttribute("27 Covered Individual 10 January")]
        [DisplayOrderAttribute(246)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jan10_ { get; set; }

        [ImportExportColumnNameAttribute("27 Covered Individual 10 February")]
        [DisplayOrderAttribute(247)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Feb10_ { get; set; }

        [ImportExportColumnNameAttribute("27 Covered Individual 10 March")]
        [DisplayOrderAttribute(248)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Mar10_ { get; set; }

        [ImportExportColumnNameAttribute("27 Covered Individual 10 April")]
        [DisplayOrderAttribute(249)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Apr10_ { get; set; }

        [ImportExportColumnNameAttribute("27 Covered Individual 10 May")]
        [DisplayOrderAttribute(250)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? May10_ { get; set; }

        [ImportExportColumnNameAttribute("27 Covered Individual 10 June")]
        [DisplayOrderAttribute(251)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jun10_ { get; set; }

        [ImportExportColumnNameAttribute("27 Covered Individual 10 July")]
        [DisplayOrderAttribute(252)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jul10_ { get; set; }

        [ImportExportColumnNameAttribute("27 Covered Individual 10 August")]
        [DisplayOrderAttribute(253)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Aug10_ { get; set; }

        [ImportExportColumnNameAttribute("27 Covered Individual 10 September")]
        [DisplayOrderAttribute(254)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Sep10_ { get; set; }


        [ImportExportColumnNameAttribute("27 Covered Individual 10 October")]
        [DisplayOrderAttribute(255)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Oct10_ { get; set; }

        [ImportExportColumnNameAttribute("27 Covered Individual 10 November")]
        [DisplayOrderAttribute(256)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Nov10_ { get; set; }

        /// <summary>
        /// December closes block 10 at 257.
        /// </summary>
        [ImportExportColumnNameAttribute("27 Covered Individual 10 December")]
        [DisplayOrderAttribute(257)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Dec10_ { get; set; }

        /// <summary>
        /// Covered individual 11: 78 + 18·10 = 258, header prefix 28.
        /// </summary>
        [ImportExportColumnNameAttribute("28 First Name 11")]
        [DisplayOrderAttribute(258)]
        [ImportExportExampleData("Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes ('). Only enter Covered Individual if Employer is Self-Insured and Employer Provided Self Insured has TRUE entered, otherwise leave blank.")]
        [MaxLength(20)]
        string Covered_FirstName11_ { get; set; }


        [ImportExportColumnNameAttribute("28 Middle Initial 11")]
        [DisplayOrderAttribute(259)]
        [ImportExportExampleData("Middle Initial may only contain one A-Z character.")]
        [MaxLength(1)]
        string Covered_MiddleInitial11_ { get; set; }

        [ImportExportColumnNameAttribute("28 Last Name 11")]
        [DisplayOrderAttribute(260)]
        [ImportExportExampleData("Last Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes (')")]
        [MaxLength(20)]
        string Covered_LastName11_ { get; set; }
        /// <summary>
        /// SSN at 261.
        /// </summary>
        [ImportExportColumnNameAttribute("28 Covered Individual 11 SSN")]
        [DisplayOrderAttribute(261)]
        [ImportExportExampleData("Only enter Covered Individual SSN if employer is Self-Insured and Employer Provided Self Insured is TRUE. SSN must be 9 numeric digits and include hypen(s). Format as an SSN XXX-XX-XXXX.")]
        [MaxLength(11)]
        string Covered_SSN_TIN11_ { get; set; }

        /// <summary>
        /// Date of birth at 262.
        /// </summary>
        [ImportExportColumnNameAttribute("28 Covered Individual 11 Date of Birth")]
        [DisplayOrderAttribute(262)]
        [ImportExportExampleData("Only enter covered individual date of birth if SSN not provided and employer is Self-Insured and Employer Provided Self Insured marked TRUE. Format Date of birth as MM/DD/YYYY.")]
        DateTime? Covered_DOB11_ { get; set; }


        /// <summary>
        /// All-12 flag at 83 + 180 = 263; months run 264–275.
        /// </summary>
        [ImportExportColumnNameAttribute("28 Covered Individual 11 All 12 Months")]
        [DisplayOrderAttribute(263)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Covered_all_12_months11_ { get; set; }

        /// <summary>
        /// January, 263 + 1 = 264; the property Jan11_ is distinct from block 1's Jan1_.
        /// </summary>
        [ImportExportColumnNameAttribute("28 Covered Individual 11 January")]
        [DisplayOrderAttribute(264)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jan11_ { get; set; }

        [ImportExportColumnNameAttribute("28 Covered Individual 11 February")]
        [DisplayOrderAttribute(265)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Feb11_ { get; set; }

        [ImportExportColumnNameAttribute("28 Covered Individual 11 March")]
        [DisplayOrderAttribute(266)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Mar11_ { get; set; }

        [ImportExportColumnNameAttribute("28 Covered Individual 11 April")]
        [DisplayOrderAttribute(267)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Apr11_ { get; set; }

        [ImportExportColumnNameAttribute("28 Covered Individual 11 May")]
        [DisplayOrderAttribute(268)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? May11_ { get; set; }

        [ImportExportColumnNameAttribute("28 Covered Individual 11 June")]
        [DisplayOrderAttribute(269)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jun11_ { get; set; }

        [ImportExportColumnNameAttribute("28 Covered Individual 11 July")]
        [DisplayOrderAttribute(270)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jul11_ { get; set; }

        [ImportExportColumnNameAttribute("28 Covered Individual 11 August")]
        [DisplayOrderAttribute(271)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Aug11_ { get; set; }

        [ImportExportColumnNameAttribute("28 Covered Individual 11 September")]
        [DisplayOrderAttribute(272)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Sep11_ { get; set; }


        [ImportExportColumnNameAttribute("28 Covered Individual 11 October")]
        [DisplayOrderAttribute(273)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Oct11_ { get; set; }

        [ImportExportColumnNameAttribute("28 Covered Individual 11 November")]
        [DisplayOrderAttribute(274)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Nov11_ { get; set; }

        /// <summary>
        /// December closes block 11 at 275.
        /// </summary>
        [ImportExportColumnNameAttribute("28 Covered Individual 11 December")]
        [DisplayOrderAttribute(275)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Dec11_ { get; set; }
        /// <summary>
        /// Covered individual 12: 78 + 18·11 = 276, header prefix 29.
        /// </summary>
        [ImportExportColumnNameAttribute("29 First Name 12")]
        [DisplayOrderAttribute(276)]
        [ImportExportExampleData("Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes ('). Only enter Covered Individual if Employer is Self-Insured and Employer Provided Self Insured has TRUE entered, otherwise leave blank.")]
        [MaxLength(20)]
        string Covered_FirstName12_ { get; set; }


        [ImportExportColumnNameAttribute("29 Middle Initial 12")]
        [DisplayOrderAttribute(277)]
        [ImportExportExampleData("Middle Initial may only contain one A-Z character.")]
        [MaxLength(1)]
        string Covered_MiddleInitial12_ { get; set; }

        [ImportExportColumnNameAttribute("29 Last Name 12")]
        [DisplayOrderAttribute(278)]
        [ImportExportExampleData("Last Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes (')")]
        [MaxLength(20)]
        string Covered_LastName12_ { get; set; }
        /// <summary>
        /// SSN at 279.
        /// </summary>
        [ImportExportColumnNameAttribute("29 Covered Individual 12 SSN")]
        [DisplayOrderAttribute(279)]
        [ImportExportExampleData("Only enter Covered Individual SSN if employer is Self-Insured and Employer Provided Self Insured is TRUE. SSN must be 9 numeric digits and include hypen(s). Format as an SSN XXX-XX-XXXX.")]
        [MaxLength(11)]
        string Covered_SSN_TIN12_ { get; set; }

        /// <summary>
        /// Date of birth at 280.
        /// </summary>
        [ImportExportColumnNameAttribute("29 Covered Individual 12 Date of Birth")]
        [DisplayOrderAttribute(280)]
        [ImportExportExampleData("Only enter covered individual date of birth if SSN not provided and employer is Self-Insured and Employer Provided Self Insured marked TRUE. Format Date of birth as MM/DD/YYYY.")]
        DateTime? Covered_DOB12_ { get; set; }


        /// <summary>
        /// All-12 flag at 83 + 198 = 281; months run 282–293.
        /// </summary>
        [ImportExportColumnNameAttribute("29 Covered Individual 12 All 12 Months")]
        [DisplayOrderAttribute(281)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Covered_all_12_months12_ { get; set; }

        /// <summary>
        /// January, 281 + 1 = 282.
        /// </summary>
        [ImportExportColumnNameAttribute("29 Covered Individual 12 January")]
        [DisplayOrderAttribute(282)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jan12_ { get; set; }

        [ImportExportColumnNameAttribute("29 Covered Individual 12 February")]
        [DisplayOrderAttribute(283)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Feb12_ { get; set; }

        [ImportExportColumnNameAttribute("29 Covered Individual 12 March")]
        [DisplayOrderAttribute(284)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Mar12_ { get; set; }

        [ImportExportColumnNameAttribute("29 Covered Individual 12 April")]
        [DisplayOrderAttribute(285)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Apr12_ { get; set; }

        [ImportExportColumnNameAttribute("29 Covered Individual 12 May")]
        [DisplayOrderAttribute(286)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? May12_ { get; set; }

        [ImportExportColumnNameAttribute("29 Covered Individual 12 June")]
        [DisplayOrderAttribute(287)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jun12_ { get; set; }

        [ImportExportColumnNameAttribute("29 Covered Individual 12 July")]
        [DisplayOrderAttribute(288)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jul12_ { get; set; }

        [ImportExportColumnNameAttribute("29 Covered Individual 12 August")]
        [DisplayOrderAttribute(289)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Aug12_ { get; set; }

        [ImportExportColumnNameAttribute("29 Covered Individual 12 September")]
        [DisplayOrderAttribute(290)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Sep12_ { get; set; }


        [ImportExportColumnNameAttribute("29 Covered Individual 12 October")]
        [DisplayOrderAttribute(291)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Oct12_ { get; set; }

        [ImportExportColumnNameAttribute("29 Covered Individual 12 November")]
        [DisplayOrderAttribute(292)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Nov12_ { get; set; }

        /// <summary>
        /// December closes block 12 at 293.
        /// </summary>
        [ImportExportColumnNameAttribute("29 Covered Individual 12 December")]
        [DisplayOrderAttribute(293)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Dec12_ { get; set; }
        /// <summary>
        /// Covered individual 13, the last block: 78 + 18·12 = 294, header prefix 30. Thirteen
        /// blocks of 18 give 234 columns, DisplayOrder 78 through 311.
        /// </summary>
        [ImportExportColumnNameAttribute("30 First Name 13")]
        [DisplayOrderAttribute(294)]
        [ImportExportExampleData("Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes ('). Only enter Covered Individual if Employer is Self-Insured and Employer Provided Self Insured has TRUE entered, otherwise leave blank.")]
        [MaxLength(20)]
        string Covered_FirstName13_ { get; set; }


        [ImportExportColumnNameAttribute("30 Middle Initial 13")]
        [DisplayOrderAttribute(295)]
        [ImportExportExampleData("Middle Initial may only contain one A-Z character.")]
        [MaxLength(1)]
        string Covered_MiddleInitial13_ { get; set; }

        [ImportExportColumnNameAttribute("30 Last Name 13")]
        [DisplayOrderAttribute(296)]
        [ImportExportExampleData("Last Name may only contain A-Z, 0-9, hyphens (-), ampersand (&), period (.). comma (,) and apostrophes (')")]
        [MaxLength(20)]
        string Covered_LastName13_ { get; set; }
        /// <summary>
        /// SSN at 297.
        /// </summary>
        [ImportExportColumnNameAttribute("30 Covered Individual 13 SSN")]
        [DisplayOrderAttribute(297)]
        [ImportExportExampleData("Only enter Covered Individual SSN if employer is Self-Insured and Employer Provided Self Insured is TRUE. SSN must be 9 numeric digits and include hypen(s). Format as an SSN XXX-XX-XXXX.")]
        [MaxLength(11)]
        string Covered_SSN_TIN13_ { get; set; }

        /// <summary>
        /// Date of birth at 298.
        /// </summary>
        [ImportExportColumnNameAttribute("30 Covered Individual 13 Date of Birth")]
        [DisplayOrderAttribute(298)]
        [ImportExportExampleData("Only enter covered individual date of birth if SSN not provided and employer is Self-Insured and Employer Provided Self Insured marked TRUE. Format Date of birth as MM/DD/YYYY.")]
        DateTime? Covered_DOB13_ { get; set; }


        /// <summary>
        /// All-12 flag at 83 + 216 = 299; months run 300–311.
        /// </summary>
        [ImportExportColumnNameAttribute("30 Covered Individual 13 All 12 Months")]
        [DisplayOrderAttribute(299)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Covered_all_12_months13_ { get; set; }

        /// <summary>
        /// January, 299 + 1 = 300.
        /// </summary>
        [ImportExportColumnNameAttribute("30 Covered Individual 13 January")]
        [DisplayOrderAttribute(300)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jan13_ { get; set; }

        [ImportExportColumnNameAttribute("30 Covered Individual 13 February")]
        [DisplayOrderAttribute(301)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Feb13_ { get; set; }

        [ImportExportColumnNameAttribute("30 Covered Individual 13 March")]
        [DisplayOrderAttribute(302)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Mar13_ { get; set; }

        [ImportExportColumnNameAttribute("30 Covered Individual 13 April")]
        [DisplayOrderAttribute(303)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Apr13_ { get; set; }

        [ImportExportColumnNameAttribute("30 Covered Individual 13 May")]
        [DisplayOrderAttribute(304)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? May13_ { get; set; }

        [ImportExportColumnNameAttribute("30 Covered Individual 13 June")]
        [DisplayOrderAttribute(305)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jun13_ { get; set; }

        [ImportExportColumnNameAttribute("30 Covered Individual 13 July")]
        [DisplayOrderAttribute(306)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Jul13_ { get; set; }

        [ImportExportColumnNameAttribute("30 Covered Individual 13 August")]
        [DisplayOrderAttribute(307)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Aug13_ { get; set; }

        [ImportExportColumnNameAttribute("30 Covered Individual 13 September")]
        [DisplayOrderAttribute(308)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Sep13_ { get; set; }

        [ImportExportColumnNameAttribute("30 Covered Individual 13 October")]
        [DisplayOrderAttribute(309)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Oct13_ { get; set; }

        [ImportExportColumnNameAttribute("30 Covered Individual 13 November")]
        [DisplayOrderAttribute(310)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Nov13_ { get; set; }

        /// <summary>
        /// December at 311 is the final covered-individual column; the Void flag takes 312.
        /// </summary>
        [ImportExportColumnNameAttribute("30 Covered Individual 13 December")]
        [DisplayOrderAttribute(311)]
        [ImportExportExampleData("Enter TRUE to check the box. Enter FALSE to leave the box unchecked. Blank = FALSE.")]
        bool? Dec13_ { get; set; }


        /// <summary>
        /// A nullable bool like the other flags, so an unset cell stays null apart from an explicit
        /// false.
        /// </summary>
        [ImportExportColumnNameAttribute("Void")]
        [DisplayOrderAttribute(312)]
        [ImportExportExampleData("")]
        bool? Void_ { get; set; }

        /// <summary>
        /// DisplayOrder 313, the last settable member; the hint maps blank to FALSE and TRUE to a
        /// correction of an earlier submitted 1095-C.
        /// </summary>
        [ImportExportColumnNameAttribute("Corrected")]
        [DisplayOrderAttribute(313)]
        [ImportExportExampleData("Enter TRUE if this is a corrected form for a previously submitted 1095-C form for this stayer. Blank=FALSE")]
        bool? Corrected_ { get; set; }

        //Some helpers fields to make things easier
        [ImportExportColumnNameAttribute("Ale City State Country Zip")]
        [DisplayOrderAttribute(314)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(60)]
        string ALE_city_state_country_zip_ { get; }


        /// <summary>
        /// Declares only a getter, so code working through I_1095_C can read but not assign it, and
        /// the implementing type supplies the value. Required with a 60-character cap, DisplayOrder
        /// 315.
        /// </summary>
        [ImportExportColumnNameAttribute("Employee First Middle Last")]
        [DisplayOrderAttribute(315)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(60)]
        string Employee_First_Middle_Last_ { get; }
        /// <summary>
        /// Another get-only member, at 316, with a 500-character cap, the widest limit in the
        /// interface.
        /// </summary>
        [ImportExportColumnNameAttribute("Employee Combined Address")]
        [DisplayOrderAttribute(316)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(500)]
        string Employee_combined_address_ { get; }


        /// <summary>
        /// Get-only employer counterpart at 317, also capped at 500 characters and marked Required.
        /// </summary>
        [ImportExportColumnNameAttribute("Employer Combined Address")]
        [DisplayOrderAttribute(317)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(500)]
        string Employer_combined_address_ { get; }

        /// <summary>
        /// Last member, DisplayOrder 318; get-only, Required, 60 characters wide, matching the
        /// employer city-state-country-ZIP member at 314.
        /// </summary>
        [ImportExportColumnNameAttribute("Employee City State Country Zip")]
        [DisplayOrderAttribute(318)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(60)]
        string Employee_city_state_country_zip_ { get; }
    }

}
