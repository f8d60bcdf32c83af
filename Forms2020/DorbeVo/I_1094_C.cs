/*
 * Declares the 2020 1094-C record as the interface IForm1094C. Implementing classes hold the values,
 * while each property's attributes hold its metadata. Attributes do nothing on their own, so
 * titles, ordering, limits and casing take effect only in code that reads them. In display order,
 * the properties run from a ten-field employer block tied to IPayer names, through contact and
 * designated-entity details, an all-year row, twelve monthly rows of five fields each and thirty
 * other-member name and number pairs, to a get-only location string and a corrected flag. Yes/no
 * answers are bool? and counts are int?, so a blank cell stays distinct from false or zero.
 */
using System.Collections.Generic;

namespace DorbeVo.Forms2020
{
    /// <summary>
    /// These attributes tag the whole interface with its form year, form type and import/export
    /// title. The DisplayOrder of 29 here sits on the interface itself and is separate from the
    /// property-level orders, which start again at 1 for this form's fields.
    /// </summary>
    [DataInterface]
    [FormYear(2020)]
    [FormType("1094-C")]
    [ImportExportTitle("1094-C")]
    [DisplayOrder(29)]
    public interface IForm1094C: IId
    {
        /// <summary>
        /// This is the only method in the contract and the only member with no attributes, so it
        /// has no column title, display order or length cap. Implementers supply the list
        /// themselves, and nothing here says whether it may be empty.
        /// </summary>
        List<string> StateFilingList();

        /// <summary>
        /// The EIN is required and capped at 11 characters. The hinted pattern XX-XXXXXXX is 9
        /// digits plus one hyphen, 10 characters, so it fits, as does the bare 9-digit form. Being
        /// a string, it keeps the hyphen and any leading zero. IPayer pairs the property with the
        /// name TinNumber, as the other fields at display orders 1 to 10 are paired with theirs.
        /// </summary>
        [IPayer("TinNumber")]
        [ImportExportColumnName("Employer identification number (EIN)")]
        [DisplayOrder(1)]
        [ImportExportExampleData("Employer Identification Number (EIN) must be 9 numeric digits as XX-XXXXXXX.")]
        [Required]
        [MaxLength(11)]
        string Employer_identification_number_ { get; set; }
        /// <summary>
        /// This field uses the namespace-qualified DorbeVo.Required where its neighbours write
        /// plain Required. The qualified form fixes which attribute is applied whatever the using
        /// directives bring in. The plain form resolves by normal C# name lookup, which searches
        /// enclosing namespaces such as DorbeVo before any file-level using directive.
        /// </summary>
        [IPayer("Name")]
        [ImportExportColumnName("Employer's name")]
        [DisplayOrder(2)]
        [ImportExportExampleData("Employer's Name must contain between 1 and 40 characters.")]
        [DorbeVo.Required]
        [MaxLength(250)]
        string ALE_Name_ { get; set; }
        /// <summary>
        /// The first street line is required with a 250-character cap, and it is the only address
        /// line in the employer block that must be filled.
        /// </summary>
        [IPayer("StreetAddress")]
        [ImportExportColumnName("Street address 1")]
        [DisplayOrder(3)]
        [ImportExportExampleData("Employer's Address 1 must contain between 1 and 40 characters.")]
        [Required]
        [MaxLength(250)]
        string ALE_Address_ { get; set; }
        /// <summary>
        /// This line has no Required, so null or blank is allowed; when a value is given, the same
        /// 250-character cap as the first line applies.
        /// </summary>
        [IPayer("StreetAddress2")]
        [ImportExportColumnName("Street address 2")]
        [DisplayOrder(4)]
        [ImportExportExampleData("Employer's Address 2 may  contain between 1 and 40 characters.")]
        [MaxLength(250)]
        string ALE_Address_2 { get; set; }
        /// <summary>
        /// The city is required and capped at 60, the same cap the designated entity's city uses.
        /// The hint bans punctuation such as dashes and periods, but no attribute here expresses
        /// that rule, so any such check happens wherever the hint is acted on.
        /// </summary>
        [IPayer("City")]
        [ImportExportColumnName("City")]
        [DisplayOrder(5)]
        [ImportExportExampleData("Employer's City must contain between 1 and 40 characters. The city field cannot contain any special characters, such as dashes, slashes, periods, commas, etc.")]
        [Required]
        [MaxLength(60)] // City for US and Foreign Address
        string ALE_City_ { get; set; }
        /// <summary>
        /// This is the first field marked ForceUppercase, so a code entered as ca is meant to be
        /// held as CA. The cap of 25 is wider than the two-letter code the hint describes.
        /// </summary>
        [IPayer("State")]
        [ImportExportColumnName("State")]
        [DisplayOrder(6)]
        [ImportExportExampleData("Employer's State must contain only 2 alpha characters for a valid state or US Territory. Reference the State Codes tab for valid state codes.")]
        [Required]
        [ForceUppercase]
        [MaxLength(25)]
        string State_province_ { get; set; }
        /// <summary>
        /// The ZIP is a string so leading zeros survive. The hyphenated 9-digit form, five digits,
        /// a hyphen and four digits, is 10 characters, inside the 15-character cap.
        /// </summary>
        [IPayer("PostalCode")]
        [ImportExportColumnName("ZIP code")]
        [DisplayOrder(7)]
        [ImportExportExampleData("Employer's ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [Required]
        [MaxLength(15)] // US or Foreign Address Postal Code
        string ALE_zipcode_ { get; set; }
        /// <summary>
        /// The country is required and upper-cased like State, so us is meant to become US, the
        /// only value the hint asks for, even though the cap is 100.
        /// </summary>
        [IPayer("Country")]
        [ImportExportColumnName("Country")]
        [DisplayOrder(8)]
        [ImportExportExampleData("Employer's Country code must be US. Please enter US in the field below.")]
        [Required]
        [ForceUppercase]
        [MaxLength(100)]
        string ALE_Country_ { get; set; }
        /// <summary>
        /// The phone is required. Ten digits in xxx-xxx-xxxx form take 12 characters, well inside
        /// 25. Per the hint, missing hyphens are added after import, which happens outside this
        /// interface.
        /// </summary>
        [IPayer("PhoneNumber")]
        [ImportExportColumnName("Telephone no")]
        [DisplayOrder(9)]
        [ImportExportExampleData("Employer's Phone Number must contain 10 numeric characters. You may include hyphens in the proper places. If not, hyphens will be added after import.")]
        [Required]
        [MaxLength(25)]
        string ALE_Phone_Number_ { get; set; }
        /// <summary>
        /// Email closes the IPayer-linked block at display order 10. It is one of only two fields
        /// in that block without Required, the other being the second address line. The hint's rule
        /// of text on both sides of an @ is not encoded in any attribute here.
        /// </summary>
        [IPayer("Email")]
        [ImportExportColumnName("Email")]
        [DisplayOrder(10)]
        [ImportExportExampleData("If added, Employer's Email must contain the @ symbol and at least one letter before and after the @ symbol.")]
        [MaxLength(250)]
        string ALE_Email_ { get; set; }


        /// <summary>
        /// From display order 11 onward no property has IPayer, so contact and designated-entity
        /// fields have no paired payer name. None of them is Required either, which leaves the
        /// whole section optional.
        /// </summary>
        [ImportExportColumnName("7 Name of person to contact")]
        [DisplayOrder(11)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(80)]
        string Contact_Name_ { get; set; }

        /// <summary>
        /// The parts of the contact's name, which the data object prints and stores.
        /// </summary>
        [MaxLength(20)]
        string Contact_Name_First_Name_ { get; set; }
        [MaxLength(20)]
        string Contact_Middle_Initial_ { get; set; }
        [MaxLength(20)]
        string Contact_Last_Name_ { get; set; }
        [MaxLength(20)]
        string Contact_Suffix_ { get; set; }

        /// <summary>
        /// The hinted xxx-xxx-xxxx form is 12 characters, inside this cap of 25, which is wider
        /// than the 16 allowed for the designated entity's phone.
        /// </summary>
        [ImportExportColumnName("8 Contact telephone number")]
        [DisplayOrder(12)]
        [ImportExportExampleData("10-12 characters xxx-xxx-xxxx")]
        [MaxLength(25)]
        string Contact_telephone_number_ { get; set; }

        /// <summary>
        /// This starts the designated government entity block at display orders 13 to 24. Every
        /// field in it is optional, so when no entity applies, each property may stay null or
        /// empty.
        /// </summary>
        [ImportExportColumnName("9 Name of Designated Government Entity (If applicable)")]
        [DisplayOrder(13)]
        [ImportExportExampleData("Designated Government Entity Name can contain between 1 and 40 characters.")]
        [MaxLength(250)]
        string Designated_Name_ { get; set; }
        /// <summary>
        /// This has the same 11-character cap and XX-XXXXXXX hint as the employer's EIN, so the
        /// 10-character hyphenated form fits here too.
        /// </summary>
        [ImportExportColumnName("10 Employer identification number (EIN)")]
        [DisplayOrder(14)]
        [ImportExportExampleData("Employer Identification Number (EIN) must be 9 numeric digits as XX-XXXXXXX.")]
        [MaxLength(11)]
        string Designated_EIN_ { get; set; }
        /// <summary>
        /// The entity has a single street line with a 250-character cap, where the employer has
        /// two.
        /// </summary>
        [ImportExportColumnName("11 Street address (including room or suite no.)")]
        [DisplayOrder(15)]
        [ImportExportExampleData("Address can contain between 1 and 40 characters.")]
        [MaxLength(250)]
        string Designated_Address_ { get; set; }
        /// <summary>
        /// The entity's city has the same 60-character cap as the employer's city.
        /// </summary>
        [ImportExportColumnName("12 City or town")]
        [DisplayOrder(16)]
        [ImportExportExampleData("City or Town can contain between 1 and 29 alpha characters.")]
        [MaxLength(60)] // City for US and Foreign Address
        string Designated_Govt_Entity_City_Town_ { get; set; }
        /// <summary>
        /// This is upper-cased like the employer's State, so a two-letter code is meant to be held
        /// in capitals whatever case it was entered in.
        /// </summary>
        [ImportExportColumnName("13 State of Province")]
        [DisplayOrder(17)]
        [ImportExportExampleData("State or Province can contain 2 alpha characters.")]
        [ForceUppercase]
        [MaxLength(25)]
        string Designated_Govt_Entity_State_Province_ { get; set; }
        /// <summary>
        /// The column title keeps a trailing space and shares the number 14 with the ZIP column
        /// below, so any header comparison by exact text must include that space. Unlike the
        /// employer's Country, this field requests no ForceUppercase.
        /// </summary>
        [ImportExportColumnName("14 Country ")]
        [DisplayOrder(18)]
        [ImportExportExampleData("Country an contain 2 alpha characters.")]
        [MaxLength(100)]
        string Designated_Govt_Entity_Country_code_ { get; set; }
        /// <summary>
        /// This stays a string under a 16-character cap, and a 9-digit ZIP with its hyphen takes 10
        /// of those characters.
        /// </summary>
        [ImportExportColumnName("14 ZIP or foreign postal code")]
        [DisplayOrder(19)]
        [ImportExportExampleData("ZIP Code must only contain 5 or 9 numeric characters. If you are using a 9-digit code, you may include a hyphen after the 5th number.")]
        [MaxLength(16)]
        string ZIP_code_ { get; set; }
        /// <summary>
        /// The entity contact's name is split across display orders 20 to 23, with a cap of 20 for
        /// each of the three name parts and 10 for the suffix. The employer's contact, by contrast,
        /// uses one 80-character field.
        /// </summary>
        [ImportExportColumnName("15 Name of person to contact - First Name")]
        [DisplayOrder(20)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(20)]
        string Govt_Entity_First_name_ { get; set; }
        [ImportExportColumnName("15 Name of person to contact - Middle Name")]
        [DisplayOrder(21)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(20)]
        string Govt_Entity_Middle_name_ { get; set; }
        [ImportExportColumnName("15 Name of person to contact - Last Name")]
        [DisplayOrder(22)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(20)]
        string Govt_Entity_Last_name_ { get; set; }
        /// <summary>
        /// Implementations must declare this property exactly as Govt_Entity_Sufix_, because an
        /// interface property is matched by name.
        /// </summary>
        [ImportExportColumnName("15 Name of person to contact -Suffix")]
        [DisplayOrder(23)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(10)]
        string Govt_Entity_Sufix_ { get; set; }
        
        /// <summary>
        /// The cap is 16 characters, and the hinted xxx-xxx-xxxx form needs 12 of them.
        /// </summary>
        [ImportExportColumnName("16 Contact telephone number")]
        [DisplayOrder(24)]
        [ImportExportExampleData("10-12 characters xxx-xxx-xxxx")]
        [MaxLength(16)]
        string Designated_Contact_phone_ { get; set; }


        /// <summary>
        /// This count is a string, not an int like the monthly counts. A nine-digit count fits the
        /// 10-character cap, and turning it into a number is left to whatever reads it.
        /// </summary>
        [ImportExportColumnName("18 Total number of Forms 1095-C submitted with this transmittal")]
        [DisplayOrder(25)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Number_forms_transmittal_ { get; set; }
        /// <summary>
        /// The value has three states: true, false or null. The hint treats blank the same as No,
        /// so a reader following the hint maps null to false.
        /// </summary>
        [ImportExportColumnName("19 Is this an Authoritative Transmittal?")]
        [DisplayOrder(26)]
        [ImportExportExampleData("True= Yes False=No Blank=No")]
        bool? Authoritative_ { get; set; }
        /// <summary>
        /// This uses the same string form and 10-character cap as the count at display order 25.
        /// </summary>
        [ImportExportColumnName("20 Total number of Forms 1095-C filed by and/or on behalf of ALE Member")]
        [DisplayOrder(27)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Total_forms_on_behalf_ { get; set; }
        /// <summary>
        /// Question 21's Yes and No are two independent bool? properties rather than one value, so
        /// the interface alone allows both, neither or either to be true. A true in each stands for
        /// its own checkbox being ticked.
        /// </summary>
        [ImportExportColumnName("21 Is ALE Member a member of an Aggregated ALE Group? YES")]
        [DisplayOrder(28)]
        [ImportExportExampleData("True or False. Entering True will check the 'Yes' checkbox")]
        bool? ALE_member_of_AggALE_Group_Yes_ { get; set; }
        /// <summary>
        /// This is the No half of the pair above. Keeping the halves separate lets an import leave
        /// the question unanswered by setting both to null or false.
        /// </summary>
        [ImportExportColumnName("21 Is ALE Member a member of an Aggregated ALE Group? NO")]
        [DisplayOrder(29)]
        [ImportExportExampleData("True or False. Entering True will check the 'No' checkbox")]
        bool? ALE_member_of_AggALE_Group_No_ { get; set; }
        /// <summary>
        /// Each certification option is its own bool?, so option A and option D below can both be
        /// true at once. They sit at display orders 31 and 32.
        /// </summary>
        [ImportExportColumnName("22 Certifications of Eligibility: A.   Qualifying Offer Method")]
        [DisplayOrder(31)]
        [ImportExportExampleData("True or False Entering True will check the A. Qualifying Offer Method checkbox")]
        bool? Qualifying_Offer_Method_ { get; set; }
        /// <summary>
        /// Setting this to true ticks option D, independently of option A.
        /// </summary>
        [ImportExportColumnName("22 Certifications of Eligibility: D.   98% Offer Method")]
        [DisplayOrder(32)]
        [ImportExportExampleData("True or False Entering True will check the D. 98% Offer Method checkbox")]
        bool? _98_Offer_Method_ { get; set; }
        /// <summary>
        /// This begins the all-12-months row at display orders 33 to 37. Its five properties have
        /// the same shape as each monthly row: a Yes/No pair, two counts and an aggregated-group
        /// flag.
        /// </summary>
        [ImportExportColumnName("23a Minimum Essential Coverage Offer Indicator - All 12 Months Yes")]
        [DisplayOrder(33)]
        [ImportExportExampleData("True or False Entering True will check the 'Yes' checkbox")]
        bool? _12Month_MEC_Yes_ { get; set; }
        [ImportExportColumnName("23a Minimum Essential Coverage Offer Indicator - All 12 Months No")]
        [DisplayOrder(34)]
        [ImportExportExampleData("True or False Entering True will check the 'No' checkbox")]
        bool? _12Month_MEC_No_ { get; set; }
        /// <summary>
        /// Counts are int?, so null means not entered and stays distinct from zero. The hint allows
        /// up to nine digits, and the largest such value, 999,999,999, is below the int limit of
        /// 2,147,483,647.
        /// </summary>
        [ImportExportColumnName("23b Section 4980H Full-Time Employee Count for ALE Member")]
        [DisplayOrder(35)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? _12Months_ALE_Member_FTE_Cnt_ { get; set; }
        /// <summary>
        /// This uses the same nullable-int form as the full-time count, and no attribute relates
        /// the total to that count.
        /// </summary>
        [ImportExportColumnName("23c Total Employee Count for ALE Member - All 12 Months")]
        [DisplayOrder(36)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? _12Months_Total_Employee_Cnt_ { get; set; }
        /// <summary>
        /// This is a single bool? with no Yes/No pair, unlike the coverage-offer question. The hint
        /// names only True or False, and null is the third state the type allows.
        /// </summary>
        [ImportExportColumnName("23d Aggregated Group Indicator - All 12 Months")]
        [DisplayOrder(37)]
        [ImportExportExampleData("True or False")]
        bool? _12Months_Aggregated_Group_Ind_ { get; set; }
        /// <summary>
        /// The monthly rows start here, each month taking five consecutive display orders in the
        /// same sequence. Month m, with January as 1, begins at 33 + 5m: January starts at 38, and
        /// December at 33 + 60 = 93, ending at 97.
        /// </summary>
        [ImportExportColumnName("24a Minimum Essential Coverage Offer Indicator - January Yes")]
        [DisplayOrder(38)]
        [ImportExportExampleData("True or False Entering True will check the 'Yes' checkbox")]
        bool? Jan_MEC_Offer_Yes_ { get; set; }
        [ImportExportColumnName("24a Minimum Essential Coverage Offer Indicator - January No")]
        [DisplayOrder(39)]
        [ImportExportExampleData("True or False Entering True will check the 'No' checkbox")]
        bool? Jan_MEC_Offer_No_ { get; set; }
        /// <summary>
        /// This is January's full-time count, and every month repeats this int? with the same
        /// nine-digit hint.
        /// </summary>
        [ImportExportColumnName("24b Section 4980H Full-time Employee Count for ALE Member - January")]
        [DisplayOrder(40)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Jan_ALE_Member_FTE_Cnt_ { get; set; }
        [ImportExportColumnName("24c Total Employee Count for ALE Member - January")]
        [DisplayOrder(41)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Jan_Total_Employee_Cnt_ { get; set; }
        /// <summary>
        /// January's indicator is a lone bool?, like the all-year indicator at display order 37.
        /// </summary>
        [ImportExportColumnName("24d Aggregated Group Indicator - January")]
        [DisplayOrder(42)]
        [ImportExportExampleData("True or False")]
        bool? Jan_Aggregated_Group_Ind_ { get; set; }
        /// <summary>
        /// The February row, at display orders 43 to 47, is laid out exactly like January's.
        /// </summary>
        [ImportExportColumnName("25a Minimum Essential Coverage Offer Indicator - February Yes")]
        [DisplayOrder(43)]
        [ImportExportExampleData("True or False Entering True will check the 'Yes' checkbox")]
        bool? Feb_MEC_Offer_Yes_ { get; set; }
        [ImportExportColumnName("25a Minimum Essential Coverage Offer Indicator - February No")]
        [DisplayOrder(44)]
        [ImportExportExampleData("True or False Entering True will check the 'No' checkbox")]
        bool? Feb_MEC_Offer_No_ { get; set; }
        [ImportExportColumnName("25b Section 4980H Full-time Employee Count for ALE Member - February")]
        [DisplayOrder(45)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Feb_ALE_Member_FTE_Cnt_ { get; set; }
        [ImportExportColumnName("25c Total Employee Count for ALE Member - February")]
        [DisplayOrder(46)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Feb_Total_Employee_Cnt_ { get; set; }
        [ImportExportColumnName("25d Aggregated Group Indicator - February")]
        [DisplayOrder(47)]
        [ImportExportExampleData("True or False")]
        bool? Feb_Aggregated_Group_Ind_ { get; set; }
        /// <summary>
        /// The March row runs from 48 to 52, since 33 + 5 × 3 = 48.
        /// </summary>
        [ImportExportColumnName("26a Minimum Essential Coverage Offer Indicator - March Yes")]
        [DisplayOrder(48)]
        [ImportExportExampleData("True or False Entering True will check the 'Yes' checkbox")]
        bool? Mar_MEC_Offer_Yes_ { get; set; }
        [ImportExportColumnName("26a Minimum Essential Coverage Offer Indicator - March No")]
        [DisplayOrder(49)]
        [ImportExportExampleData("True or False Entering True will check the 'No' checkbox")]
        bool? Mar_MEC_Offer_No_ { get; set; }
        [ImportExportColumnName("26b Section 4980H Full-time Employee Count for ALE Member - March")]
        [DisplayOrder(50)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Mar_ALE_Member_FTE_Cnt_ { get; set; }
        [ImportExportColumnName("26c Total Employee Count for ALE Member - March")]
        [DisplayOrder(51)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Mar_Total_Employee_Cnt_ { get; set; }
        [ImportExportColumnName("26d Aggregated Group Indicator - March")]
        [DisplayOrder(52)]
        [ImportExportExampleData("True or False")]
        bool? Mar_Aggregated_Group_Ind_ { get; set; }
        /// <summary>
        /// The April row runs from 53 to 57.
        /// </summary>
        [ImportExportColumnName("27a Minimum Essential Coverage Offer Indicator - April Yes")]
        [DisplayOrder(53)]
        [ImportExportExampleData("True or False Entering True will check the 'Yes' checkbox")]
        bool? Apr_MEC_Offer_Yes_ { get; set; }
        [ImportExportColumnName("27a Minimum Essential Coverage Offer Indicator - April No")]
        [DisplayOrder(54)]
        [ImportExportExampleData("True or False Entering True will check the 'No' checkbox")]
        bool? Apr_MEC_Offer_No_ { get; set; }
        [ImportExportColumnName("27b Section 4980H Full-time Employee Count for ALE Member - April")]
        [DisplayOrder(55)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Apr_ALE_Member_FTE_Cnt_ { get; set; }
        [ImportExportColumnName("27c Total Employee Count for ALE Member - April")]
        [DisplayOrder(56)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Apr_Total_Employee_Cnt_ { get; set; }
        /// <summary>
        /// Implementers must declare this property exactly as Apr_Aggregated_Group_Ind_1, since
        /// interface members are matched by name. Code that builds property names from a month
        /// prefix cannot rely on the usual trailing underscore here.
        /// </summary>
        [ImportExportColumnName("27d Aggregated Group Indicator - April")]
        [DisplayOrder(57)]
        [ImportExportExampleData("True or False")]
        bool? Apr_Aggregated_Group_Ind_1 { get; set; }
        /// <summary>
        /// The May row runs from 58 to 62.
        /// </summary>
        [ImportExportColumnName("28a Minimum Essential Coverage Offer Indicator - May Yes")]
        [DisplayOrder(58)]
        [ImportExportExampleData("True or False Entering True will check the 'Yes' checkbox")]
        bool? May_MEC_Offer_Yes_ { get; set; }
        [ImportExportColumnName("28a Minimum Essential Coverage Offer Indicator - May No")]
        [DisplayOrder(59)]
        [ImportExportExampleData("True or False Entering True will check the 'No' checkbox")]
        bool? May_MEC_Offer_No_ { get; set; }
        [ImportExportColumnName("28b Section 4980H Full-time Employee Count for ALE Member - May")]
        [DisplayOrder(60)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? May_ALE_Member_FTE_Cnt_ { get; set; }
        [ImportExportColumnName("28c Total Employee Count for ALE Member - May")]
        [DisplayOrder(61)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? May_Total_Employee_Cnt_ { get; set; }
        [ImportExportColumnName("28d Aggregated Group Indicator - May")]
        [DisplayOrder(62)]
        [ImportExportExampleData("True or False")]
        bool? May_Aggregated_Group_Ind_ { get; set; }
        /// <summary>
        /// The June row runs from 63 to 67. Its Yes/No pair uses the June prefix, while its counts
        /// and indicator below use Jun, so the five names of this month do not share one prefix.
        /// </summary>
        [ImportExportColumnName("29a Minimum Essential Coverage Offer Indicator - June Yes")]
        [DisplayOrder(63)]
        [ImportExportExampleData("True or False Entering True will check the 'Yes' checkbox")]
        bool? June_MEC_Offer_Yes_ { get; set; }
        [ImportExportColumnName("29a Minimum Essential Coverage Offer Indicator - June No")]
        [DisplayOrder(64)]
        [ImportExportExampleData("True or False Entering True will check the 'No' checkbox")]
        bool? June_MEC_Offer_No_ { get; set; }
        [ImportExportColumnName("29b Section 4980H Full-time Employee Count for ALE Member - June")]
        [DisplayOrder(65)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Jun_ALE_Member_FTE_Cnt_ { get; set; }
        [ImportExportColumnName("29c Total Employee Count for ALE Member - June")]
        [DisplayOrder(66)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Jun_Total_Employee_Cnt_ { get; set; }
        [ImportExportColumnName("29d Aggregated Group Indicator - June")]
        [DisplayOrder(67)]
        [ImportExportExampleData("True or False")]
        bool? Jun_Aggregated_Group_Ind_ { get; set; }
        /// <summary>
        /// The July row runs from 68 to 72.
        /// </summary>
        [ImportExportColumnName("30a Minimum Essential Coverage Offer Indicator - July Yes")]
        [DisplayOrder(68)]
        [ImportExportExampleData("True or False Entering True will check the 'Yes' checkbox")]
        bool? Jul_MEC_Offer_Yes_ { get; set; }
        [ImportExportColumnName("30a Minimum Essential Coverage Offer Indicator - July No")]
        [DisplayOrder(69)]
        [ImportExportExampleData("True or False Entering True will check the 'No' checkbox")]
        bool? Jul_MEC_Offer_No_ { get; set; }
        [ImportExportColumnName("30b Section 4980H Full-time Employee Count for ALE Member - July")]
        [DisplayOrder(70)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Jul_ALE_Member_FTE_Cnt_ { get; set; }
        [ImportExportColumnName("30c Total Employee Count for ALE Member - July")]
        [DisplayOrder(71)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Jul_Total_Employee_Cnt_ { get; set; }
        [ImportExportColumnName("30d Aggregated Group Indicator - July")]
        [DisplayOrder(72)]
        [ImportExportExampleData("True or False")]
        bool? Jul_Aggregated_Group_Ind_ { get; set; }
        /// <summary>
        /// The August row runs from 73 to 77.
        /// </summary>
        [ImportExportColumnName("31a Minimum Essential Coverage Offer Indicator - August Yes")]
        [DisplayOrder(73)]
        [ImportExportExampleData("True or False Entering True will check the 'Yes' checkbox")]
        bool? Aug_MEC_Offer_Yes_ { get; set; }
        [ImportExportColumnName("31a Minimum Essential Coverage Offer Indicator - August No")]
        [DisplayOrder(74)]
        [ImportExportExampleData("True or False Entering True will check the 'No' checkbox")]
        bool? Aug_MEC_Offer_No_ { get; set; }
        [ImportExportColumnName("31b Section 4980H Full-time Employee Count for ALE Member - August")]
        [DisplayOrder(75)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Aug_ALE_Member_FTE_Cnt_ { get; set; }
        [ImportExportColumnName("31c Total Employee Count for ALE Member - August")]
        [DisplayOrder(76)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Aug_Total_Employee_Cnt_ { get; set; }
        /// <summary>
        /// Like the April indicator, this one must be declared with its _1 ending exactly as
        /// written, because interface members are matched by name.
        /// </summary>
        [ImportExportColumnName("31d Aggregated Group Indicator - August")]
        [DisplayOrder(77)]
        [ImportExportExampleData("True or False")]
        bool? Aug_Aggregated_Group_Ind_1 { get; set; }
        /// <summary>
        /// The September row runs from 78 to 82, and all five of its names use the Sept prefix.
        /// </summary>
        [ImportExportColumnName("32a Minimum Essential Coverage Offer Indicator - September Yes")]
        [DisplayOrder(78)]
        [ImportExportExampleData("True or False Entering True will check the 'Yes' checkbox")]
        bool? Sept_MEC_Offer_Yes_ { get; set; }
        [ImportExportColumnName("32a Minimum Essential Coverage Offer Indicator - September No")]
        [DisplayOrder(79)]
        [ImportExportExampleData("True or False Entering True will check the 'No' checkbox")]
        bool? Sept_MEC_Offer_No_ { get; set; }
        [ImportExportColumnName("32b Section 4980H Full-time Employee Count for ALE Member - September")]
        [DisplayOrder(80)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Sept_ALE_Member_FTE_Cnt_ { get; set; }
        [ImportExportColumnName("32c Total Employee Count for ALE Member - September")]
        [DisplayOrder(81)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Sept_Total_Employee_Cnt_ { get; set; }
        [ImportExportColumnName("32d Aggregated Group Indicator - September")]
        [DisplayOrder(82)]
        [ImportExportExampleData("True or False")]
        bool? Sept_Aggregated_Group_Ind_ { get; set; }
        /// <summary>
        /// The October row runs from 83 to 87.
        /// </summary>
        [ImportExportColumnName("33a Minimum Essential Coverage Offer Indicator - October Yes")]
        [DisplayOrder(83)]
        [ImportExportExampleData("True or False Entering True will check the 'Yes' checkbox")]
        bool? Oct_MEC_Offer_Yes_ { get; set; }
        [ImportExportColumnName("33a Minimum Essential Coverage Offer Indicator - October No")]
        [DisplayOrder(84)]
        [ImportExportExampleData("True or False Entering True will check the 'No' checkbox")]
        bool? Oct_MEC_Offer_No_ { get; set; }
        [ImportExportColumnName("33b Section 4980H Full-time Employee Count for ALE Member - October")]
        [DisplayOrder(85)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Oct_ALE_Member_FTE_Cnt_ { get; set; }
        [ImportExportColumnName("33c Total Employee Count for ALE Member - October")]
        [DisplayOrder(86)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Oct_Total_Employee_Cnt_ { get; set; }
        [ImportExportColumnName("33d Aggregated Group Indicator - October")]
        [DisplayOrder(87)]
        [ImportExportExampleData("True or False")]
        bool? Oct_Aggregated_Group_Ind_ { get; set; }
        [ImportExportColumnName("34a Minimum Essential Coverage Offer Indicator - November Yes")]
        [DisplayOrder(88)]
        [ImportExportExampleData("True or False Entering True will check the 'Yes' checkbox")]
        bool? Nov_MEC_Offer_Yes_ { get; set; }
        [ImportExportColumnName("34a Minimum Essential Coverage Offer Indicator - November No")]
        [DisplayOrder(89)]
        [ImportExportExampleData("True or False Entering True will check the 'No' checkbox")]
        bool? Nov_MEC_Offer_No_ { get; set; }
        /// <summary>
        /// November's full-time count sits at display order 90, inside the November row at 88 to
        /// 92.
        /// </summary>
        [ImportExportColumnName("34b Section 4980H Full-time Employee Count for ALE Member - November")]
        [DisplayOrder(90)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Nov_ALE_Member_FTE_Cnt_ { get; set; }
        [ImportExportColumnName("34c Total Employee Count for ALE Member - November")]
        [DisplayOrder(91)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Nov_Total_Employee_Cnt_ { get; set; }
        [ImportExportColumnName("34d Aggregated Group Indicator - November")]
        [DisplayOrder(92)]
        [ImportExportExampleData("True or False")]
        bool? Nov_Aggregated_Group_Ind_ { get; set; }
        /// <summary>
        /// This is the last monthly row, at display orders 93 to 97; the next property, at 98,
        /// starts the other-member list.
        /// </summary>
        [ImportExportColumnName("35a Minimum Essential Coverage Offer Indicator - December Yes")]
        [DisplayOrder(93)]
        [ImportExportExampleData("True or False Entering True will check the 'Yes' checkbox")]
        bool? Dec_MEC_Offer_Yes_ { get; set; }
        [ImportExportColumnName("35a Minimum Essential Coverage Offer Indicator - December No")]
        [DisplayOrder(94)]
        [ImportExportExampleData("True or False Entering True will check the 'No' checkbox")]
        bool? Dec_MEC_Offer_No_ { get; set; }
        [ImportExportColumnName("35b Section 4980H Full-time Employee Count for ALE Member - December")]
        [DisplayOrder(95)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Dec_ALE_Member_FTE_Cnt_ { get; set; }
        [ImportExportColumnName("35c Total Employee Count for ALE Member - December")]
        [DisplayOrder(96)]
        [ImportExportExampleData("0-9 numeric characters")]
        int? Dec_Total_Employee_Cnt_ { get; set; }
        [ImportExportColumnName("35d Aggregated Group Indicator - December")]
        [DisplayOrder(97)]
        [ImportExportExampleData("True or False")]
        bool? Dec_Aggregated_Group_Ind_ { get; set; }
        /// <summary>
        /// This starts thirty pairs of other aggregated-group member names and identification
        /// numbers at display orders 98 to 157, two per member. Each property number runs from 36
        /// to 65 and equals the member index in the title plus 35, so member 1 is Other_Name36_1_
        /// with Other_EIN_36_. A member's name sits at display order 96 + 2 × index, for example 96
        /// + 60 = 156 for member 30.
        /// </summary>
        [ImportExportColumnName("36 Other ALE Member (of Agreggated ALE Group) Name 1")]
        [DisplayOrder(98)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name36_1_ { get; set; }
        /// <summary>
        /// The identification number is capped at 10 characters: nine digits plus one hyphen in
        /// XX-XXXXXXX form fill it exactly, one character under the employer EIN's cap of 11.
        /// </summary>
        [ImportExportColumnName("36 Other ALE Member (of Agreggated ALE Group) Identification Number 1")]
        [DisplayOrder(99)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_36_ { get; set; }
        /// <summary>
        /// This is the second member. Every name is capped at 75 and every number at 10, and no
        /// pair is Required, so the list needs filling only as far as there are members.
        /// </summary>
        [ImportExportColumnName("37 Other ALE Member (of Agreggated ALE Group) Name 2")]
        [DisplayOrder(100)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name37_1_ { get; set; }
        /// <summary>
        /// Each number is a string, so leading zeros and the hyphen are kept as entered.
        /// </summary>
        [ImportExportColumnName("37 Other ALE Member (of Agreggated ALE Group) Identification Number 2")]
        [DisplayOrder(101)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_37_ { get; set; }
        [ImportExportColumnName("38 Other ALE Member (of Agreggated ALE Group) Name 3")]
        [DisplayOrder(102)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name38_1_ { get; set; }
        [ImportExportColumnName("38 Other ALE Member (of Agreggated ALE Group) Identification Number 3")]
        [DisplayOrder(103)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_38_ { get; set; }
        [ImportExportColumnName("39 Other ALE Member (of Agreggated ALE Group) Name 4")]
        [DisplayOrder(104)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name39_1_ { get; set; }
        [ImportExportColumnName("39 Other ALE Member (of Agreggated ALE Group) Identification Number 4")]
        [DisplayOrder(105)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_39_ { get; set; }
        [ImportExportColumnName("40 Other ALE Member (of Agreggated ALE Group) Name 5")]
        [DisplayOrder(106)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name40_1_ { get; set; }
        [ImportExportColumnName("40 Other ALE Member (of Agreggated ALE Group) Identification Number 5")]
        [DisplayOrder(107)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_40_ { get; set; }
        [ImportExportColumnName("41 Other ALE Member (of Agreggated ALE Group) Name 6")]
        [DisplayOrder(108)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name41_1_ { get; set; }
        [ImportExportColumnName("41 Other ALE Member (of Agreggated ALE Group) Identification Number 6")]
        [DisplayOrder(109)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_41_ { get; set; }


        /// <summary>
        /// Member 7 sits at display orders 110 and 111, since 96 + 2 × 7 = 110 for the name.
        /// </summary>
        [ImportExportColumnName("42 Other ALE Member (of Agreggated ALE Group) Name 7")]
        [DisplayOrder(110)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name42_1_ { get; set; }
        [ImportExportColumnName("42 Other ALE Member (of Agreggated ALE Group) Identification Number 7")]
        [DisplayOrder(111)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_42_ { get; set; }
        [ImportExportColumnName("43 Other ALE Member (of Agreggated ALE Group) Name 8")]
        [DisplayOrder(112)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name43_1_ { get; set; }
        [ImportExportColumnName("43 Other ALE Member (of Agreggated ALE Group) Identification Number 8")]
        [DisplayOrder(113)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_43_ { get; set; }
        [ImportExportColumnName("44 Other ALE Member (of Agreggated ALE Group) Name 9")]
        [DisplayOrder(114)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name44_1_ { get; set; }
        [ImportExportColumnName("44 Other ALE Member (of Agreggated ALE Group) Identification Number 9")]
        [DisplayOrder(115)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_44_ { get; set; }
        [ImportExportColumnName("45 Other ALE Member (of Agreggated ALE Group) Name 10")]
        [DisplayOrder(116)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name45_1_ { get; set; }
        [ImportExportColumnName("45 Other ALE Member (of Agreggated ALE Group) Identification Number 10")]
        [DisplayOrder(117)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_45_ { get; set; }
        /// <summary>
        /// Member 11 sits at 118 and 119.
        /// </summary>
        [ImportExportColumnName("46 Other ALE Member (of Agreggated ALE Group) Name 11")]
        [DisplayOrder(118)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name46_1_ { get; set; }
        [ImportExportColumnName("46 Other ALE Member (of Agreggated ALE Group) Identification Number 11")]
        [DisplayOrder(119)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_46_ { get; set; }
        [ImportExportColumnName("47 Other ALE Member (of Agreggated ALE Group) Name 12")]
        [DisplayOrder(120)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name47_1_ { get; set; }
        [ImportExportColumnName("47 Other ALE Member (of Agreggated ALE Group) Identification Number 12")]
        [DisplayOrder(121)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_47_ { get; set; }
        [ImportExportColumnName("48 Other ALE Member (of Agreggated ALE Group) Name 13")]
        [DisplayOrder(122)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name48_1_ { get; set; }
        [ImportExportColumnName("48 Other ALE Member (of Agreggated ALE Group) Identification Number 13")]
        [DisplayOrder(123)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_48_ { get; set; }
        [ImportExportColumnName("49 Other ALE Member (of Agreggated ALE Group) Name 14")]
        [DisplayOrder(124)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name49_1_ { get; set; }
        [ImportExportColumnName("49 Other ALE Member (of Agreggated ALE Group) Identification Number 14")]
        [DisplayOrder(125)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_49_ { get; set; }
        [ImportExportColumnName("50 Other ALE Member (of Agreggated ALE Group) Name 15")]
        [DisplayOrder(126)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name50_1_ { get; set; }
        [ImportExportColumnName("50 Other ALE Member (of Agreggated ALE Group) Identification Number 15")]
        [DisplayOrder(127)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_50_ { get; set; }
        /// <summary>
        /// Member 16 sits at 128 and 129.
        /// </summary>
        [ImportExportColumnName("51 Other ALE Member (of Agreggated ALE Group) Name 16")]
        [DisplayOrder(128)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name51_1_ { get; set; }
        [ImportExportColumnName("51 Other ALE Member (of Agreggated ALE Group) Identification Number 16")]
        [DisplayOrder(129)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_51_ { get; set; }
        [ImportExportColumnName("52 Other ALE Member (of Agreggated ALE Group) Name 17")]
        [DisplayOrder(130)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name52_1_ { get; set; }
        [ImportExportColumnName("52 Other ALE Member (of Agreggated ALE Group) Identification Number 17")]
        [DisplayOrder(131)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_52_ { get; set; }
        [ImportExportColumnName("53 Other ALE Member (of Agreggated ALE Group) Name 18")]
        [DisplayOrder(132)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name53_1_ { get; set; }
        [ImportExportColumnName("53 Other ALE Member (of Agreggated ALE Group) Identification Number 18")]
        [DisplayOrder(133)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_53_ { get; set; }
        [ImportExportColumnName("54 Other ALE Member (of Agreggated ALE Group) Name 19")]
        [DisplayOrder(134)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name54_1_ { get; set; }
        [ImportExportColumnName("54 Other ALE Member (of Agreggated ALE Group) Identification Number 19")]
        [DisplayOrder(135)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_54_ { get; set; }
        [ImportExportColumnName("55 Other ALE Member (of Agreggated ALE Group) Name 20")]
        [DisplayOrder(136)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name55_1_ { get; set; }
        [ImportExportColumnName("55 Other ALE Member (of Agreggated ALE Group) Identification Number 20")]
        [DisplayOrder(137)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_55_ { get; set; }
        /// <summary>
        /// Member 21 sits at 138 and 139.
        /// </summary>
        [ImportExportColumnName("56 Other ALE Member (of Agreggated ALE Group) Name 21")]
        [DisplayOrder(138)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name56_1_ { get; set; }
        [ImportExportColumnName("56 Other ALE Member (of Agreggated ALE Group) Identification Number 21")]
        [DisplayOrder(139)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_56_ { get; set; }
        [ImportExportColumnName("57 Other ALE Member (of Agreggated ALE Group) Name 22")]
        [DisplayOrder(140)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name57_1_ { get; set; }
        [ImportExportColumnName("57 Other ALE Member (of Agreggated ALE Group) Identification Number 22")]
        [DisplayOrder(141)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_57_ { get; set; }
        [ImportExportColumnName("58 Other ALE Member (of Agreggated ALE Group) Name 23")]
        [DisplayOrder(142)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name58_1_ { get; set; }
        [ImportExportColumnName("58 Other ALE Member (of Agreggated ALE Group) Identification Number 23")]
        [DisplayOrder(143)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_58_ { get; set; }
        [ImportExportColumnName("59 Other ALE Member (of Agreggated ALE Group) Name 24")]
        [DisplayOrder(144)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name59_1_ { get; set; }
        [ImportExportColumnName("59 Other ALE Member (of Agreggated ALE Group) Identification Number 24")]
        [DisplayOrder(145)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_59_ { get; set; }
        /// <summary>
        /// Member 25 sits at 146 and 147.
        /// </summary>
        [ImportExportColumnName("60 Other ALE Member (of Agreggated ALE Group) Name 25")]
        [DisplayOrder(146)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name60_1_ { get; set; }
        [ImportExportColumnName("60 Other ALE Member (of Agreggated ALE Group) Identification Number 25")]
        [DisplayOrder(147)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_60_ { get; set; }
        [ImportExportColumnName("61 Other ALE Member (of Agreggated ALE Group) Name 26")]
        [DisplayOrder(148)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name61_1_ { get; set; }
        [ImportExportColumnName("61 Other ALE Member (of Agreggated ALE Group) Identification Number 26")]
        [DisplayOrder(149)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_61_ { get; set; }
        [ImportExportColumnName("62 Other ALE Member (of Agreggated ALE Group) Name 27")]
        [DisplayOrder(150)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name62_1_ { get; set; }
        [ImportExportColumnName("62 Other ALE Member (of Agreggated ALE Group) Identification Number 27")]
        [DisplayOrder(151)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_62_ { get; set; }
        [ImportExportColumnName("63 Other ALE Member (of Agreggated ALE Group) Name 28")]
        [DisplayOrder(152)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name63_1_ { get; set; }
        [ImportExportColumnName("63 Other ALE Member (of Agreggated ALE Group) Identification Number 28")]
        [DisplayOrder(153)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_63_ { get; set; }
        [ImportExportColumnName("64 Other ALE Member (of Agreggated ALE Group) Name 29")]
        [DisplayOrder(154)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name64_1_ { get; set; }
        [ImportExportColumnName("64 Other ALE Member (of Agreggated ALE Group) Identification Number 29")]
        [DisplayOrder(155)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_64_ { get; set; }
        /// <summary>
        /// The last pair, member 30, sits at 156 and 157; the interface has no property for a
        /// thirty-first member.
        /// </summary>
        [ImportExportColumnName("65 Other ALE Member (of Agreggated ALE Group) Name 30")]
        [DisplayOrder(156)]
        [ImportExportExampleData("1-40 characters")]
        [MaxLength(75)]
        string Other_Name65_1_ { get; set; }
        [ImportExportColumnName("65 Other ALE Member (of Agreggated ALE Group) Identification Number 30")]
        [DisplayOrder(157)]
        [ImportExportExampleData("0-9 numeric characters")]
        [MaxLength(10)]
        string Other_EIN_65_ { get; set; }
        /// <summary>
        /// This is the only property after display order 10 marked Required, and the only one with
        /// just a getter. An importer therefore cannot assign it through this interface, so the
        /// implementing class must produce its value, and the 60-character cap applies to whatever
        /// it returns.
        /// </summary>
        [ImportExportColumnName("Ale City State Country Zip")]
        [DisplayOrder(158)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(60)]
        string ALE_city_state_country_zip_ { get; }
        /// <summary>
        /// This is the last field, at display order 159. Per its hint, blank means FALSE, so null
        /// and false are meant to read alike as a filing that is not a correction.
        /// </summary>
        [ImportExportColumnName("Corrected")]
        [DisplayOrder(159)]
        [ImportExportExampleData("Enter TRUE if this is a corrected form for a previously submitted 1094-C form for this stayer. Blank=FALSE")]
        bool? Corrected_ { get; set; }
        
        

    }

}
