/*
 * Declares the full set of members a 2020 1095-B record must expose, as a pure interface with no
 * logic of its own. Data reaches and leaves these properties only through a class that implements
 * the interface, and through any code that reads the attached attributes by reflection. Each
 * property carries a column-name string, an integer order running from 0 to 379 in declaration
 * order, an example value and, for text, a length limit. The interface itself does not read or
 * enforce any of these attributes. Of the 380 properties, 38 are form-level fields and 342 fall
 * into eighteen numbered sets of nineteen members, one set per covered person. The trailing number
 * in a name, not its position in the file, ties a member to its person.
 */
using System;
using System.Collections.Generic;


namespace DorbeVo.Forms2020
{
	/// <summary>
	/// The type-level attributes tag the whole interface with year 2020 (passed as a short), a
	/// form-type string and a title string, both "1095-B", and its own order value of 32. That
	/// order value is separate from the 0–379 member order values below and does not collide with
	/// them. Because the interface also inherits IId, an implementing class must satisfy IId's
	/// members as well as these. Every member here is abstract, so adding one breaks each
	/// implementing class until that class supplies it.
	/// </summary>
	[DataInterface]
	[FormYear((short)2020)]
	[FormType("1095-B")]
	[ImportExportTitle("1095-B")]
	[DisplayOrder(32)]
	public interface I_1095_B : IId
	{
		/// <summary>
		/// This is the only method; every other member is a property. It returns a mutable
		/// List&lt;String&gt;. The interface says nothing about whether the list may be null or
		/// empty, or whether each call returns a new list. A caller that must not alter the
		/// record's state should copy the list before changing it, unless the implementing class
		/// documents otherwise.
		/// </summary>
		List<String> StateFilingList();

		/// <summary>
		/// Void_ is nullable, so it has three states: true, false and unset (null). Reading .Value
		/// while it is null throws InvalidOperationException. A test written as `Void_ == true`
		/// treats null the same as false. Its order value of 0 places it first among the members.
		/// </summary>
		[ImportExportColumnName("Void")]
		[DisplayOrder(0)]
		[ImportExportExampleData("")]
		bool? Void_ { get; set; }

		/// <summary>
		/// This responsible-party field has a limit of 17. The employer and issuer state fields
		/// allow 25. Its order value of 1 separates it from the other responsible-party members,
		/// which sit at orders 360 to 378. Code that sorts by order therefore shows it next to
		/// Void_, far from the rest of the responsible-party block.
		/// </summary>
		[ImportExportColumnName("Responsible State Province")]
		[DisplayOrder(1)]
		[ImportExportExampleData("")]
		[MaxLength(17)]
		String Responsible_State_province_ { get; set; }

		/// <summary>
		/// Employer name, address lines and email all share a limit of 250. This name field sits at
		/// order 2, while Employer_Address_ and Employer_Address_2_ sit at 361 and 365. An
		/// employer's fields are therefore spread across both ends of the order range.
		/// </summary>
		[ImportExportColumnName("Employer Name")]
		[DisplayOrder(2)]
		[ImportExportExampleData("")]
		[MaxLength(250)]
		String Employer_Name_ { get; set; }

		/// <summary>
		/// The limit of 11 is one character more than the ten characters of a hyphenated NN-NNNNNNN
		/// identifier. The issuer identifier at order 7 uses the same limit.
		/// </summary>
		[ImportExportColumnName("Employer Id Ein")]
		[DisplayOrder(3)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Employer_ID_EIN_ { get; set; }

		/// <summary>
		/// Employer city allows 60 characters and employer state allows 25. Employer ZIP and
		/// country code are separate members at orders 372 and 373.
		/// </summary>
		[ImportExportColumnName("Employer City Town")]
		[DisplayOrder(4)]
		[ImportExportExampleData("")]
		[MaxLength(60)]
		String Employer_City_town_ { get; set; }

		[ImportExportColumnName("Employer State Province")]
		[DisplayOrder(5)]
		[ImportExportExampleData("")]
		[MaxLength(25)]
		String Employer_State_province_ { get; set; }

		/// <summary>
		/// The issuer block occupies orders 6 to 11 here. Its ZIP, country code and combined
		/// city-state-country-ZIP field are declared far below, at orders 368, 376 and 377.
		/// </summary>
		[ImportExportColumnName("Issuer Name")]
		[DisplayOrder(6)]
		[ImportExportExampleData("")]
		[MaxLength(250)]
		String Issuer_Name_ { get; set; }

		[ImportExportColumnName("Issuer Ein")]
		[DisplayOrder(7)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Issuer_EIN_ { get; set; }

		/// <summary>
		/// Telephone fields allow 25 characters. That is the same limit as Employer_Phone_ and
		/// Responsible_Phone_, so a number with separators and an extension can fit as long as its
		/// total length stays within 25.
		/// </summary>
		[ImportExportColumnName("Issuer Telephone")]
		[DisplayOrder(8)]
		[ImportExportExampleData("")]
		[MaxLength(25)]
		String Issuer_Telephone_ { get; set; }

		/// <summary>
		/// Issuer_Address_ allows 250 characters. There is no second issuer address line, unlike
		/// the employer and responsible-party blocks, which each have a second address line.
		/// </summary>
		[ImportExportColumnName("Issuer Address")]
		[DisplayOrder(9)]
		[ImportExportExampleData("")]
		[MaxLength(250)]
		String Issuer_Address_ { get; set; }

		[ImportExportColumnName("Issuer City Town")]
		[DisplayOrder(10)]
		[ImportExportExampleData("")]
		[MaxLength(60)]
		String Issuer_City_town_ { get; set; }

		[ImportExportColumnName("Issuer State Province")]
		[DisplayOrder(11)]
		[ImportExportExampleData("")]
		[MaxLength(25)]
		String Issuer_State_province_ { get; set; }

		/// <summary>
		/// This is covered person 1's whole-year flag. Nothing in the interface derives it from
		/// Jan1_ through Dec1_ or checks it against them. A record can therefore hold this flag as
		/// true while some monthly flags are false or null, and any consistency between them is
		/// left to the implementing class or its callers.
		/// </summary>
		[ImportExportColumnName("Covered All 12 Months1")]
		[DisplayOrder(12)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months1_ { get; set; }

		/// <summary>
		/// Birth dates are nullable DateTime values with no length limit, because the limit
		/// attribute appears only on text members. The interface sets no rule on the time part or
		/// on DateTime.Kind. Reading .Value while the date is unset throws
		/// InvalidOperationException.
		/// </summary>
		[ImportExportColumnName("Covered Dob1")]
		[DisplayOrder(13)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB1_ { get; set; }

		/// <summary>
		/// Feb1_ and Nov1_ have orders 14 and 15, while Jan1_ has order 35. Sorting person 1's
		/// month flags by order value therefore gives Feb, Nov, Jan, Mar, Apr and so on, not
		/// calendar order. To rebuild a person's year, select the flags by name rather than by
		/// order.
		/// </summary>
		[ImportExportColumnName("Feb1")]
		[DisplayOrder(14)]
		[ImportExportExampleData("")]
		bool? Feb1_ { get; set; }

		[ImportExportColumnName("Nov1")]
		[DisplayOrder(15)]
		[ImportExportExampleData("")]
		bool? Nov1_ { get; set; }

		/// <summary>
		/// Apr2_ at order 16 belongs to covered person 2, even though it sits among person 1's
		/// fields. The rest of person 2's months follow at orders 45 to 55.
		/// </summary>
		[ImportExportColumnName("Apr2")]
		[DisplayOrder(16)]
		[ImportExportExampleData("")]
		bool? Apr2_ { get; set; }

		/// <summary>
		/// Taxpayer-number fields for covered persons allow 11 characters, enough for an
		/// NNN-NN-NNNN pattern, which is exactly 11. Persons 3 and 5 appear at orders 17 and 18,
		/// ahead of person 1 at order 21. The suffix, not the order, identifies the person.
		/// </summary>
		[ImportExportColumnName("Covered Ssn Tin3")]
		[DisplayOrder(17)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN3_ { get; set; }

		[ImportExportColumnName("Covered Ssn Tin5")]
		[DisplayOrder(18)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN5_ { get; set; }

		/// <summary>
		/// Corrected_ at order 19 is a separate nullable flag from Void_ at order 0. The interface
		/// does not prevent both from being true at the same time, or require either to be set.
		/// </summary>
		[ImportExportColumnName("Corrected")]
		[DisplayOrder(19)]
		[ImportExportExampleData("")]
		bool? Corrected_ { get; set; }

		/// <summary>
		/// Middle-initial fields for all eighteen covered persons have a limit of 1. Only a single
		/// character fits, so a full middle name must be cut to its first letter, or it will fail
		/// whatever enforces the limit.
		/// </summary>
		[ImportExportColumnName("Covered Middleinitial1")]
		[DisplayOrder(20)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial1_ { get; set; }

		/// <summary>
		/// Covered person 1's taxpayer number is at order 21, next to their first and last names at
		/// 22 and 23. Person 1's middle initial sits just before them, at order 20.
		/// </summary>
		[ImportExportColumnName("Covered Ssn Tin1")]
		[DisplayOrder(21)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN1_ { get; set; }

		/// <summary>
		/// First and last names of covered persons each allow 20 characters. That is much shorter
		/// than the 250 allowed for the unnumbered First_name_. Copying the same name from one
		/// field into the other can therefore exceed the limit in one direction.
		/// </summary>
		[ImportExportColumnName("Covered Firstname1")]
		[DisplayOrder(22)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName1_ { get; set; }

		[ImportExportColumnName("Covered Lastname1")]
		[DisplayOrder(23)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName1_ { get; set; }

		/// <summary>
		/// Taxpayer numbers for persons 2, 4 and 6 take orders 24 to 26. Together with 3 and 5 at
		/// 17 and 18, this completes persons 1 through 6. Persons 7 to 18 get theirs at orders 288
		/// to 311.
		/// </summary>
		[ImportExportColumnName("Covered Ssn Tin2")]
		[DisplayOrder(24)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN2_ { get; set; }

		[ImportExportColumnName("Covered Ssn Tin4")]
		[DisplayOrder(25)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN4_ { get; set; }

		[ImportExportColumnName("Covered Ssn Tin6")]
		[DisplayOrder(26)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN6_ { get; set; }

		/// <summary>
		/// Birth dates for persons 2, 4 and 6 sit at orders 27 to 29. Person 3's date is at 58 and
		/// person 5's at 85. The date for a given person number is found by name, not by order.
		/// </summary>
		[ImportExportColumnName("Covered Dob2")]
		[DisplayOrder(27)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB2_ { get; set; }

		[ImportExportColumnName("Covered Dob4")]
		[DisplayOrder(28)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB4_ { get; set; }

		[ImportExportColumnName("Covered Dob6")]
		[DisplayOrder(29)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB6_ { get; set; }

		/// <summary>
		/// Whole-year flags for persons 2 to 6 take consecutive orders 30 to 34. Person 1's flag is
		/// at 12. Persons 7 to 18 have their whole-year flags placed inside their own month runs.
		/// </summary>
		[ImportExportColumnName("Covered All 12 Months2")]
		[DisplayOrder(30)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months2_ { get; set; }

		[ImportExportColumnName("Covered All 12 Months3")]
		[DisplayOrder(31)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months3_ { get; set; }

		[ImportExportColumnName("Covered All 12 Months4")]
		[DisplayOrder(32)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months4_ { get; set; }

		[ImportExportColumnName("Covered All 12 Months5")]
		[DisplayOrder(33)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months5_ { get; set; }

		[ImportExportColumnName("Covered All 12 Months6")]
		[DisplayOrder(34)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months6_ { get; set; }

		/// <summary>
		/// Jan1_ through Dec1_, excluding Feb and Nov, fill orders 35 to 44. With Feb1_ and Nov1_
		/// at 14 and 15, person 1 has all twelve months. Each month flag is nullable, so "not
		/// covered" (false) and "not filled in" (null) are distinct.
		/// </summary>
		[ImportExportColumnName("Jan1")]
		[DisplayOrder(35)]
		[ImportExportExampleData("")]
		bool? Jan1_ { get; set; }

		[ImportExportColumnName("Mar1")]
		[DisplayOrder(36)]
		[ImportExportExampleData("")]
		bool? Mar1_ { get; set; }

		[ImportExportColumnName("Apr1")]
		[DisplayOrder(37)]
		[ImportExportExampleData("")]
		bool? Apr1_ { get; set; }

		[ImportExportColumnName("May1")]
		[DisplayOrder(38)]
		[ImportExportExampleData("")]
		bool? May1_ { get; set; }

		[ImportExportColumnName("Jun1")]
		[DisplayOrder(39)]
		[ImportExportExampleData("")]
		bool? Jun1_ { get; set; }

		[ImportExportColumnName("Jul1")]
		[DisplayOrder(40)]
		[ImportExportExampleData("")]
		bool? Jul1_ { get; set; }

		[ImportExportColumnName("Aug1")]
		[DisplayOrder(41)]
		[ImportExportExampleData("")]
		bool? Aug1_ { get; set; }

		[ImportExportColumnName("Sep1")]
		[DisplayOrder(42)]
		[ImportExportExampleData("")]
		bool? Sep1_ { get; set; }

		[ImportExportColumnName("Oct1")]
		[DisplayOrder(43)]
		[ImportExportExampleData("")]
		bool? Oct1_ { get; set; }

		[ImportExportColumnName("Dec1")]
		[DisplayOrder(44)]
		[ImportExportExampleData("")]
		bool? Dec1_ { get; set; }

		/// <summary>
		/// Person 2's months other than April occupy orders 45 to 55, in the order Feb, Nov, Jan,
		/// Mar, May through Oct, then Dec. Persons 3 to 6 also start their runs with Feb and Nov
		/// out of calendar sequence.
		/// </summary>
		[ImportExportColumnName("Feb2")]
		[DisplayOrder(45)]
		[ImportExportExampleData("")]
		bool? Feb2_ { get; set; }

		[ImportExportColumnName("Nov2")]
		[DisplayOrder(46)]
		[ImportExportExampleData("")]
		bool? Nov2_ { get; set; }

		[ImportExportColumnName("Jan2")]
		[DisplayOrder(47)]
		[ImportExportExampleData("")]
		bool? Jan2_ { get; set; }

		[ImportExportColumnName("Mar2")]
		[DisplayOrder(48)]
		[ImportExportExampleData("")]
		bool? Mar2_ { get; set; }

		[ImportExportColumnName("May2")]
		[DisplayOrder(49)]
		[ImportExportExampleData("")]
		bool? May2_ { get; set; }

		[ImportExportColumnName("Jun2")]
		[DisplayOrder(50)]
		[ImportExportExampleData("")]
		bool? Jun2_ { get; set; }

		[ImportExportColumnName("Jul2")]
		[DisplayOrder(51)]
		[ImportExportExampleData("")]
		bool? Jul2_ { get; set; }

		[ImportExportColumnName("Aug2")]
		[DisplayOrder(52)]
		[ImportExportExampleData("")]
		bool? Aug2_ { get; set; }

		[ImportExportColumnName("Sep2")]
		[DisplayOrder(53)]
		[ImportExportExampleData("")]
		bool? Sep2_ { get; set; }

		[ImportExportColumnName("Oct2")]
		[DisplayOrder(54)]
		[ImportExportExampleData("")]
		bool? Oct2_ { get; set; }

		[ImportExportColumnName("Dec2")]
		[DisplayOrder(55)]
		[ImportExportExampleData("")]
		bool? Dec2_ { get; set; }

		/// <summary>
		/// Middle initials for persons 2 and 3 sit at orders 56 and 57, away from those persons'
		/// first and last names at 110 to 113. Code that prints a person's name from these fields
		/// must collect it from several places in the order range.
		/// </summary>
		[ImportExportColumnName("Covered Middleinitial2")]
		[DisplayOrder(56)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial2_ { get; set; }

		[ImportExportColumnName("Covered Middleinitial3")]
		[DisplayOrder(57)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial3_ { get; set; }

		[ImportExportColumnName("Covered Dob3")]
		[DisplayOrder(58)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB3_ { get; set; }

		/// <summary>
		/// Person 3's twelve month flags occupy orders 59 to 70, starting with Mar and Apr, then
		/// Feb and Nov, then Jan, May through Oct, and Dec.
		/// </summary>
		[ImportExportColumnName("Mar3")]
		[DisplayOrder(59)]
		[ImportExportExampleData("")]
		bool? Mar3_ { get; set; }

		[ImportExportColumnName("Apr3")]
		[DisplayOrder(60)]
		[ImportExportExampleData("")]
		bool? Apr3_ { get; set; }

		[ImportExportColumnName("Feb3")]
		[DisplayOrder(61)]
		[ImportExportExampleData("")]
		bool? Feb3_ { get; set; }

		[ImportExportColumnName("Nov3")]
		[DisplayOrder(62)]
		[ImportExportExampleData("")]
		bool? Nov3_ { get; set; }

		[ImportExportColumnName("Jan3")]
		[DisplayOrder(63)]
		[ImportExportExampleData("")]
		bool? Jan3_ { get; set; }

		[ImportExportColumnName("May3")]
		[DisplayOrder(64)]
		[ImportExportExampleData("")]
		bool? May3_ { get; set; }

		[ImportExportColumnName("Jun3")]
		[DisplayOrder(65)]
		[ImportExportExampleData("")]
		bool? Jun3_ { get; set; }

		[ImportExportColumnName("Jul3")]
		[DisplayOrder(66)]
		[ImportExportExampleData("")]
		bool? Jul3_ { get; set; }

		[ImportExportColumnName("Aug3")]
		[DisplayOrder(67)]
		[ImportExportExampleData("")]
		bool? Aug3_ { get; set; }

		[ImportExportColumnName("Sep3")]
		[DisplayOrder(68)]
		[ImportExportExampleData("")]
		bool? Sep3_ { get; set; }

		[ImportExportColumnName("Oct3")]
		[DisplayOrder(69)]
		[ImportExportExampleData("")]
		bool? Oct3_ { get; set; }

		[ImportExportColumnName("Dec3")]
		[DisplayOrder(70)]
		[ImportExportExampleData("")]
		bool? Dec3_ { get; set; }

		/// <summary>
		/// Person 4's middle initial at order 71 comes just before that person's twelve month
		/// flags, at 72 to 83. Those flags follow the same Mar, Apr, Feb, Nov, Jan, May to Oct, Dec
		/// pattern as person 3.
		/// </summary>
		[ImportExportColumnName("Covered Middleinitial4")]
		[DisplayOrder(71)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial4_ { get; set; }

		[ImportExportColumnName("Mar4")]
		[DisplayOrder(72)]
		[ImportExportExampleData("")]
		bool? Mar4_ { get; set; }

		[ImportExportColumnName("Apr4")]
		[DisplayOrder(73)]
		[ImportExportExampleData("")]
		bool? Apr4_ { get; set; }

		[ImportExportColumnName("Feb4")]
		[DisplayOrder(74)]
		[ImportExportExampleData("")]
		bool? Feb4_ { get; set; }

		[ImportExportColumnName("Nov4")]
		[DisplayOrder(75)]
		[ImportExportExampleData("")]
		bool? Nov4_ { get; set; }

		[ImportExportColumnName("Jan4")]
		[DisplayOrder(76)]
		[ImportExportExampleData("")]
		bool? Jan4_ { get; set; }

		[ImportExportColumnName("May4")]
		[DisplayOrder(77)]
		[ImportExportExampleData("")]
		bool? May4_ { get; set; }

		[ImportExportColumnName("Jun4")]
		[DisplayOrder(78)]
		[ImportExportExampleData("")]
		bool? Jun4_ { get; set; }

		[ImportExportColumnName("Jul4")]
		[DisplayOrder(79)]
		[ImportExportExampleData("")]
		bool? Jul4_ { get; set; }

		[ImportExportColumnName("Aug4")]
		[DisplayOrder(80)]
		[ImportExportExampleData("")]
		bool? Aug4_ { get; set; }

		[ImportExportColumnName("Sep4")]
		[DisplayOrder(81)]
		[ImportExportExampleData("")]
		bool? Sep4_ { get; set; }

		[ImportExportColumnName("Oct4")]
		[DisplayOrder(82)]
		[ImportExportExampleData("")]
		bool? Oct4_ { get; set; }

		[ImportExportColumnName("Dec4")]
		[DisplayOrder(83)]
		[ImportExportExampleData("")]
		bool? Dec4_ { get; set; }

		/// <summary>
		/// Person 5's middle initial and birth date take orders 84 and 85. Their twelve month flags
		/// follow at 86 to 97 in the same mixed month pattern.
		/// </summary>
		[ImportExportColumnName("Covered Middleinitial5")]
		[DisplayOrder(84)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial5_ { get; set; }

		[ImportExportColumnName("Covered Dob5")]
		[DisplayOrder(85)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB5_ { get; set; }

		[ImportExportColumnName("Mar5")]
		[DisplayOrder(86)]
		[ImportExportExampleData("")]
		bool? Mar5_ { get; set; }

		[ImportExportColumnName("Apr5")]
		[DisplayOrder(87)]
		[ImportExportExampleData("")]
		bool? Apr5_ { get; set; }

		[ImportExportColumnName("Feb5")]
		[DisplayOrder(88)]
		[ImportExportExampleData("")]
		bool? Feb5_ { get; set; }

		[ImportExportColumnName("Nov5")]
		[DisplayOrder(89)]
		[ImportExportExampleData("")]
		bool? Nov5_ { get; set; }

		[ImportExportColumnName("Jan5")]
		[DisplayOrder(90)]
		[ImportExportExampleData("")]
		bool? Jan5_ { get; set; }

		[ImportExportColumnName("May5")]
		[DisplayOrder(91)]
		[ImportExportExampleData("")]
		bool? May5_ { get; set; }

		[ImportExportColumnName("Jun5")]
		[DisplayOrder(92)]
		[ImportExportExampleData("")]
		bool? Jun5_ { get; set; }

		[ImportExportColumnName("Jul5")]
		[DisplayOrder(93)]
		[ImportExportExampleData("")]
		bool? Jul5_ { get; set; }

		[ImportExportColumnName("Aug5")]
		[DisplayOrder(94)]
		[ImportExportExampleData("")]
		bool? Aug5_ { get; set; }

		[ImportExportColumnName("Sep5")]
		[DisplayOrder(95)]
		[ImportExportExampleData("")]
		bool? Sep5_ { get; set; }

		[ImportExportColumnName("Oct5")]
		[DisplayOrder(96)]
		[ImportExportExampleData("")]
		bool? Oct5_ { get; set; }

		[ImportExportColumnName("Dec5")]
		[DisplayOrder(97)]
		[ImportExportExampleData("")]
		bool? Dec5_ { get; set; }

		/// <summary>
		/// Person 6's twelve month flags take orders 98 to 109. Unlike persons 4 and 5, person 6's
		/// middle initial and birth date are not next to the run; they sit at orders 125 and 29.
		/// </summary>
		[ImportExportColumnName("Mar6")]
		[DisplayOrder(98)]
		[ImportExportExampleData("")]
		bool? Mar6_ { get; set; }

		[ImportExportColumnName("Apr6")]
		[DisplayOrder(99)]
		[ImportExportExampleData("")]
		bool? Apr6_ { get; set; }

		[ImportExportColumnName("Feb6")]
		[DisplayOrder(100)]
		[ImportExportExampleData("")]
		bool? Feb6_ { get; set; }

		[ImportExportColumnName("Nov6")]
		[DisplayOrder(101)]
		[ImportExportExampleData("")]
		bool? Nov6_ { get; set; }

		[ImportExportColumnName("Jan6")]
		[DisplayOrder(102)]
		[ImportExportExampleData("")]
		bool? Jan6_ { get; set; }

		[ImportExportColumnName("May6")]
		[DisplayOrder(103)]
		[ImportExportExampleData("")]
		bool? May6_ { get; set; }

		[ImportExportColumnName("Jun6")]
		[DisplayOrder(104)]
		[ImportExportExampleData("")]
		bool? Jun6_ { get; set; }

		[ImportExportColumnName("Jul6")]
		[DisplayOrder(105)]
		[ImportExportExampleData("")]
		bool? Jul6_ { get; set; }

		[ImportExportColumnName("Aug6")]
		[DisplayOrder(106)]
		[ImportExportExampleData("")]
		bool? Aug6_ { get; set; }

		[ImportExportColumnName("Sep6")]
		[DisplayOrder(107)]
		[ImportExportExampleData("")]
		bool? Sep6_ { get; set; }

		[ImportExportColumnName("Oct6")]
		[DisplayOrder(108)]
		[ImportExportExampleData("")]
		bool? Oct6_ { get; set; }

		[ImportExportColumnName("Dec6")]
		[DisplayOrder(109)]
		[ImportExportExampleData("")]
		bool? Dec6_ { get; set; }

		/// <summary>
		/// Names for persons 2 to 6 take orders 110 to 119. For persons 4 and 5 the last name comes
		/// before the first name: Lastname4 at 114 precedes Firstname4 at 115. A column layout
		/// built by sorting on order will show that swap.
		/// </summary>
		[ImportExportColumnName("Covered Firstname2")]
		[DisplayOrder(110)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName2_ { get; set; }

		[ImportExportColumnName("Covered Lastname2")]
		[DisplayOrder(111)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName2_ { get; set; }

		[ImportExportColumnName("Covered Firstname3")]
		[DisplayOrder(112)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName3_ { get; set; }

		[ImportExportColumnName("Covered Lastname3")]
		[DisplayOrder(113)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName3_ { get; set; }

		[ImportExportColumnName("Covered Lastname4")]
		[DisplayOrder(114)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName4_ { get; set; }

		[ImportExportColumnName("Covered Firstname4")]
		[DisplayOrder(115)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName4_ { get; set; }

		[ImportExportColumnName("Covered Lastname5")]
		[DisplayOrder(116)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName5_ { get; set; }

		[ImportExportColumnName("Covered Firstname5")]
		[DisplayOrder(117)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName5_ { get; set; }

		[ImportExportColumnName("Covered Firstname6")]
		[DisplayOrder(118)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName6_ { get; set; }

		[ImportExportColumnName("Covered Lastname6")]
		[DisplayOrder(119)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName6_ { get; set; }

		/// <summary>
		/// Suffixes for covered persons allow 20 characters. The unnumbered Suffix_ at order 371
		/// allows 25. Suffixes 1 to 5 take orders 120 to 124, and suffix 6 takes 126, after middle
		/// initial 6 at 125.
		/// </summary>
		[ImportExportColumnName("Covered Suffix1")]
		[DisplayOrder(120)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix1_ { get; set; }

		[ImportExportColumnName("Covered Suffix2")]
		[DisplayOrder(121)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix2_ { get; set; }

		[ImportExportColumnName("Covered Suffix3")]
		[DisplayOrder(122)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix3_ { get; set; }

		[ImportExportColumnName("Covered Suffix4")]
		[DisplayOrder(123)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix4_ { get; set; }

		[ImportExportColumnName("Covered Suffix5")]
		[DisplayOrder(124)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix5_ { get; set; }

		[ImportExportColumnName("Covered Middleinitial6")]
		[DisplayOrder(125)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial6_ { get; set; }

		[ImportExportColumnName("Covered Suffix6")]
		[DisplayOrder(126)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix6_ { get; set; }

		/// <summary>
		/// The unnumbered First_name_ allows 250 characters, while Middle_name_ and Last_name_
		/// allow only 20 each. Together with SSN_TIN_ and Date_of_birth_, these five members form a
		/// name, number and birth-date set that sits apart from the eighteen numbered
		/// covered-person sets.
		/// </summary>
		[ImportExportColumnName("First Name")]
		[DisplayOrder(127)]
		[ImportExportExampleData("")]
		[MaxLength(250)]
		String First_name_ { get; set; }

		[ImportExportColumnName("Middle Name")]
		[DisplayOrder(128)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Middle_name_ { get; set; }

		[ImportExportColumnName("Last Name")]
		[DisplayOrder(129)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Last_name_ { get; set; }

		/// <summary>
		/// SSN_TIN_ has the same 11-character limit as the numbered covered-person taxpayer
		/// numbers. Date_of_birth_ beside it is nullable, like the numbered birth dates.
		/// </summary>
		[ImportExportColumnName("Ssn Tin")]
		[DisplayOrder(130)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String SSN_TIN_ { get; set; }

		[ImportExportColumnName("Date Of Birth")]
		[DisplayOrder(131)]
		[ImportExportExampleData("")]
		DateTime? Date_of_birth_ { get; set; }

		/// <summary>
		/// Person 7's whole-year flag at order 132 is followed by Jan7_ to Dec7_ at 133 to 144 in
		/// calendar order. Person 7 is the only run from 7 on whose flags all follow calendar order
		/// and are not mixed with another person's month.
		/// </summary>
		[ImportExportColumnName("Covered All 12 Months7")]
		[DisplayOrder(132)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months7_ { get; set; }

		[ImportExportColumnName("Jan7")]
		[DisplayOrder(133)]
		[ImportExportExampleData("")]
		bool? Jan7_ { get; set; }

		[ImportExportColumnName("Feb7")]
		[DisplayOrder(134)]
		[ImportExportExampleData("")]
		bool? Feb7_ { get; set; }

		[ImportExportColumnName("Mar7")]
		[DisplayOrder(135)]
		[ImportExportExampleData("")]
		bool? Mar7_ { get; set; }

		[ImportExportColumnName("Apr7")]
		[DisplayOrder(136)]
		[ImportExportExampleData("")]
		bool? Apr7_ { get; set; }

		[ImportExportColumnName("May7")]
		[DisplayOrder(137)]
		[ImportExportExampleData("")]
		bool? May7_ { get; set; }

		[ImportExportColumnName("Jun7")]
		[DisplayOrder(138)]
		[ImportExportExampleData("")]
		bool? Jun7_ { get; set; }

		[ImportExportColumnName("Jul7")]
		[DisplayOrder(139)]
		[ImportExportExampleData("")]
		bool? Jul7_ { get; set; }

		[ImportExportColumnName("Aug7")]
		[DisplayOrder(140)]
		[ImportExportExampleData("")]
		bool? Aug7_ { get; set; }

		[ImportExportColumnName("Sep7")]
		[DisplayOrder(141)]
		[ImportExportExampleData("")]
		bool? Sep7_ { get; set; }

		[ImportExportColumnName("Oct7")]
		[DisplayOrder(142)]
		[ImportExportExampleData("")]
		bool? Oct7_ { get; set; }

		[ImportExportColumnName("Nov7")]
		[DisplayOrder(143)]
		[ImportExportExampleData("")]
		bool? Nov7_ { get; set; }

		[ImportExportColumnName("Dec7")]
		[DisplayOrder(144)]
		[ImportExportExampleData("")]
		bool? Dec7_ { get; set; }

		/// <summary>
		/// From person 8 on, each run opens with that person's January flag and then their
		/// whole-year flag. For example, Jan8_ is at 145, before Covered_all_12_months8_ at 146.
		/// Person 8's Feb to Dec flags then follow in calendar order, up to 157.
		/// </summary>
		[ImportExportColumnName("Jan8")]
		[DisplayOrder(145)]
		[ImportExportExampleData("")]
		bool? Jan8_ { get; set; }

		[ImportExportColumnName("Covered All 12 Months8")]
		[DisplayOrder(146)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months8_ { get; set; }

		[ImportExportColumnName("Feb8")]
		[DisplayOrder(147)]
		[ImportExportExampleData("")]
		bool? Feb8_ { get; set; }

		[ImportExportColumnName("Mar8")]
		[DisplayOrder(148)]
		[ImportExportExampleData("")]
		bool? Mar8_ { get; set; }

		[ImportExportColumnName("Apr8")]
		[DisplayOrder(149)]
		[ImportExportExampleData("")]
		bool? Apr8_ { get; set; }

		[ImportExportColumnName("May8")]
		[DisplayOrder(150)]
		[ImportExportExampleData("")]
		bool? May8_ { get; set; }

		[ImportExportColumnName("Jun8")]
		[DisplayOrder(151)]
		[ImportExportExampleData("")]
		bool? Jun8_ { get; set; }

		[ImportExportColumnName("Jul8")]
		[DisplayOrder(152)]
		[ImportExportExampleData("")]
		bool? Jul8_ { get; set; }

		[ImportExportColumnName("Aug8")]
		[DisplayOrder(153)]
		[ImportExportExampleData("")]
		bool? Aug8_ { get; set; }

		[ImportExportColumnName("Sep8")]
		[DisplayOrder(154)]
		[ImportExportExampleData("")]
		bool? Sep8_ { get; set; }

		[ImportExportColumnName("Oct8")]
		[DisplayOrder(155)]
		[ImportExportExampleData("")]
		bool? Oct8_ { get; set; }

		[ImportExportColumnName("Nov8")]
		[DisplayOrder(156)]
		[ImportExportExampleData("")]
		bool? Nov8_ { get; set; }

		[ImportExportColumnName("Dec8")]
		[DisplayOrder(157)]
		[ImportExportExampleData("")]
		bool? Dec8_ { get; set; }

		/// <summary>
		/// Person 9 follows the same pattern as person 8: Jan9_ at 158, the whole-year flag at 159,
		/// then Feb through Dec at 160 to 170.
		/// </summary>
		[ImportExportColumnName("Jan9")]
		[DisplayOrder(158)]
		[ImportExportExampleData("")]
		bool? Jan9_ { get; set; }

		[ImportExportColumnName("Covered All 12 Months9")]
		[DisplayOrder(159)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months9_ { get; set; }

		[ImportExportColumnName("Feb9")]
		[DisplayOrder(160)]
		[ImportExportExampleData("")]
		bool? Feb9_ { get; set; }

		[ImportExportColumnName("Mar9")]
		[DisplayOrder(161)]
		[ImportExportExampleData("")]
		bool? Mar9_ { get; set; }

		[ImportExportColumnName("Apr9")]
		[DisplayOrder(162)]
		[ImportExportExampleData("")]
		bool? Apr9_ { get; set; }

		[ImportExportColumnName("May9")]
		[DisplayOrder(163)]
		[ImportExportExampleData("")]
		bool? May9_ { get; set; }

		[ImportExportColumnName("Jun9")]
		[DisplayOrder(164)]
		[ImportExportExampleData("")]
		bool? Jun9_ { get; set; }

		[ImportExportColumnName("Jul9")]
		[DisplayOrder(165)]
		[ImportExportExampleData("")]
		bool? Jul9_ { get; set; }

		[ImportExportColumnName("Aug9")]
		[DisplayOrder(166)]
		[ImportExportExampleData("")]
		bool? Aug9_ { get; set; }

		[ImportExportColumnName("Sep9")]
		[DisplayOrder(167)]
		[ImportExportExampleData("")]
		bool? Sep9_ { get; set; }

		[ImportExportColumnName("Oct9")]
		[DisplayOrder(168)]
		[ImportExportExampleData("")]
		bool? Oct9_ { get; set; }

		[ImportExportColumnName("Nov9")]
		[DisplayOrder(169)]
		[ImportExportExampleData("")]
		bool? Nov9_ { get; set; }

		[ImportExportColumnName("Dec9")]
		[DisplayOrder(170)]
		[ImportExportExampleData("")]
		bool? Dec9_ { get; set; }

		/// <summary>
		/// Person 10's run at orders 171 to 182 holds eleven months. It goes from Jan10_ and the
		/// whole-year flag at 172 through Apr10_ and then skips straight to Jun10_. May10_ sits
		/// further down, at order 188.
		/// </summary>
		[ImportExportColumnName("Jan10")]
		[DisplayOrder(171)]
		[ImportExportExampleData("")]
		bool? Jan10_ { get; set; }

		[ImportExportColumnName("Covered All 12 Months10")]
		[DisplayOrder(172)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months10_ { get; set; }

		[ImportExportColumnName("Feb10")]
		[DisplayOrder(173)]
		[ImportExportExampleData("")]
		bool? Feb10_ { get; set; }

		[ImportExportColumnName("Mar10")]
		[DisplayOrder(174)]
		[ImportExportExampleData("")]
		bool? Mar10_ { get; set; }

		[ImportExportColumnName("Apr10")]
		[DisplayOrder(175)]
		[ImportExportExampleData("")]
		bool? Apr10_ { get; set; }

		[ImportExportColumnName("Jun10")]
		[DisplayOrder(176)]
		[ImportExportExampleData("")]
		bool? Jun10_ { get; set; }

		[ImportExportColumnName("Jul10")]
		[DisplayOrder(177)]
		[ImportExportExampleData("")]
		bool? Jul10_ { get; set; }

		[ImportExportColumnName("Aug10")]
		[DisplayOrder(178)]
		[ImportExportExampleData("")]
		bool? Aug10_ { get; set; }

		[ImportExportColumnName("Sep10")]
		[DisplayOrder(179)]
		[ImportExportExampleData("")]
		bool? Sep10_ { get; set; }

		[ImportExportColumnName("Oct10")]
		[DisplayOrder(180)]
		[ImportExportExampleData("")]
		bool? Oct10_ { get; set; }

		[ImportExportColumnName("Nov10")]
		[DisplayOrder(181)]
		[ImportExportExampleData("")]
		bool? Nov10_ { get; set; }

		[ImportExportColumnName("Dec10")]
		[DisplayOrder(182)]
		[ImportExportExampleData("")]
		bool? Dec10_ { get; set; }

		[ImportExportColumnName("Jan11")]
		[DisplayOrder(183)]
		[ImportExportExampleData("")]
		bool? Jan11_ { get; set; }

		[ImportExportColumnName("Covered All 12 Months11")]
		[DisplayOrder(184)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months11_ { get; set; }

		[ImportExportColumnName("Feb11")]
		[DisplayOrder(185)]
		[ImportExportExampleData("")]
		bool? Feb11_ { get; set; }

		[ImportExportColumnName("Mar11")]
		[DisplayOrder(186)]
		[ImportExportExampleData("")]
		bool? Mar11_ { get; set; }

		[ImportExportColumnName("Apr11")]
		[DisplayOrder(187)]
		[ImportExportExampleData("")]
		bool? Apr11_ { get; set; }

		/// <summary>
		/// May10_ at order 188 sits inside person 11's run, between Apr11_ and Jun11_. It belongs
		/// to person 10 by its suffix. Person 11's own May flag, May11_, is at order 196, after
		/// Dec11_.
		/// </summary>
		[ImportExportColumnName("May10")]
		[DisplayOrder(188)]
		[ImportExportExampleData("")]
		bool? May10_ { get; set; }

		[ImportExportColumnName("Jun11")]
		[DisplayOrder(189)]
		[ImportExportExampleData("")]
		bool? Jun11_ { get; set; }

		[ImportExportColumnName("Jul11")]
		[DisplayOrder(190)]
		[ImportExportExampleData("")]
		bool? Jul11_ { get; set; }

		[ImportExportColumnName("Aug11")]
		[DisplayOrder(191)]
		[ImportExportExampleData("")]
		bool? Aug11_ { get; set; }

		[ImportExportColumnName("Sep11")]
		[DisplayOrder(192)]
		[ImportExportExampleData("")]
		bool? Sep11_ { get; set; }

		[ImportExportColumnName("Oct11")]
		[DisplayOrder(193)]
		[ImportExportExampleData("")]
		bool? Oct11_ { get; set; }

		[ImportExportColumnName("Nov11")]
		[DisplayOrder(194)]
		[ImportExportExampleData("")]
		bool? Nov11_ { get; set; }

		[ImportExportColumnName("Dec11")]
		[DisplayOrder(195)]
		[ImportExportExampleData("")]
		bool? Dec11_ { get; set; }

		[ImportExportColumnName("May11")]
		[DisplayOrder(196)]
		[ImportExportExampleData("")]
		bool? May11_ { get; set; }

		/// <summary>
		/// Person 12's run starts at 197 with Jan12_ and its whole-year flag. It continues Feb,
		/// Mar, Apr, then Jul through Dec, then May12_ at 208. Jun12_ is not in this run; it sits
		/// at 213, inside person 13's block.
		/// </summary>
		[ImportExportColumnName("Jan12")]
		[DisplayOrder(197)]
		[ImportExportExampleData("")]
		bool? Jan12_ { get; set; }

		[ImportExportColumnName("Covered All 12 Months12")]
		[DisplayOrder(198)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months12_ { get; set; }

		[ImportExportColumnName("Feb12")]
		[DisplayOrder(199)]
		[ImportExportExampleData("")]
		bool? Feb12_ { get; set; }

		[ImportExportColumnName("Mar12")]
		[DisplayOrder(200)]
		[ImportExportExampleData("")]
		bool? Mar12_ { get; set; }

		[ImportExportColumnName("Apr12")]
		[DisplayOrder(201)]
		[ImportExportExampleData("")]
		bool? Apr12_ { get; set; }

		[ImportExportColumnName("Jul12")]
		[DisplayOrder(202)]
		[ImportExportExampleData("")]
		bool? Jul12_ { get; set; }

		[ImportExportColumnName("Aug12")]
		[DisplayOrder(203)]
		[ImportExportExampleData("")]
		bool? Aug12_ { get; set; }

		[ImportExportColumnName("Sep12")]
		[DisplayOrder(204)]
		[ImportExportExampleData("")]
		bool? Sep12_ { get; set; }

		[ImportExportColumnName("Oct12")]
		[DisplayOrder(205)]
		[ImportExportExampleData("")]
		bool? Oct12_ { get; set; }

		[ImportExportColumnName("Nov12")]
		[DisplayOrder(206)]
		[ImportExportExampleData("")]
		bool? Nov12_ { get; set; }

		[ImportExportColumnName("Dec12")]
		[DisplayOrder(207)]
		[ImportExportExampleData("")]
		bool? Dec12_ { get; set; }

		[ImportExportColumnName("May12")]
		[DisplayOrder(208)]
		[ImportExportExampleData("")]
		bool? May12_ { get; set; }

		/// <summary>
		/// Person 13's block at 209 to 221 holds Jan, the whole-year flag, Feb, Apr, then Jun12_ at
		/// 213 for person 12, then Jul to Dec, May13_ and Jun13_. Mar13_ sits in person 14's block,
		/// at 225.
		/// </summary>
		[ImportExportColumnName("Jan13")]
		[DisplayOrder(209)]
		[ImportExportExampleData("")]
		bool? Jan13_ { get; set; }

		[ImportExportColumnName("Covered All 12 Months13")]
		[DisplayOrder(210)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months13_ { get; set; }

		[ImportExportColumnName("Feb13")]
		[DisplayOrder(211)]
		[ImportExportExampleData("")]
		bool? Feb13_ { get; set; }

		[ImportExportColumnName("Apr13")]
		[DisplayOrder(212)]
		[ImportExportExampleData("")]
		bool? Apr13_ { get; set; }

		[ImportExportColumnName("Jun12")]
		[DisplayOrder(213)]
		[ImportExportExampleData("")]
		bool? Jun12_ { get; set; }

		[ImportExportColumnName("Jul13")]
		[DisplayOrder(214)]
		[ImportExportExampleData("")]
		bool? Jul13_ { get; set; }

		[ImportExportColumnName("Aug13")]
		[DisplayOrder(215)]
		[ImportExportExampleData("")]
		bool? Aug13_ { get; set; }

		[ImportExportColumnName("Sep13")]
		[DisplayOrder(216)]
		[ImportExportExampleData("")]
		bool? Sep13_ { get; set; }

		[ImportExportColumnName("Oct13")]
		[DisplayOrder(217)]
		[ImportExportExampleData("")]
		bool? Oct13_ { get; set; }

		[ImportExportColumnName("Nov13")]
		[DisplayOrder(218)]
		[ImportExportExampleData("")]
		bool? Nov13_ { get; set; }

		[ImportExportColumnName("Dec13")]
		[DisplayOrder(219)]
		[ImportExportExampleData("")]
		bool? Dec13_ { get; set; }

		[ImportExportColumnName("May13")]
		[DisplayOrder(220)]
		[ImportExportExampleData("")]
		bool? May13_ { get; set; }

		[ImportExportColumnName("Jun13")]
		[DisplayOrder(221)]
		[ImportExportExampleData("")]
		bool? Jun13_ { get; set; }

		[ImportExportColumnName("Jan14")]
		[DisplayOrder(222)]
		[ImportExportExampleData("")]
		bool? Jan14_ { get; set; }

		/// <summary>
		/// Person 14's block puts Mar13_ at 225, between Feb14_ and Apr14_. Person 14's own Mar14_
		/// comes last, at 235, after Jun14_. From person 14 on, each person's March flag closes
		/// their run.
		/// </summary>
		[ImportExportColumnName("Covered All 12 Months14")]
		[DisplayOrder(223)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months14_ { get; set; }

		[ImportExportColumnName("Feb14")]
		[DisplayOrder(224)]
		[ImportExportExampleData("")]
		bool? Feb14_ { get; set; }

		[ImportExportColumnName("Mar13")]
		[DisplayOrder(225)]
		[ImportExportExampleData("")]
		bool? Mar13_ { get; set; }

		[ImportExportColumnName("Apr14")]
		[DisplayOrder(226)]
		[ImportExportExampleData("")]
		bool? Apr14_ { get; set; }

		[ImportExportColumnName("Jul14")]
		[DisplayOrder(227)]
		[ImportExportExampleData("")]
		bool? Jul14_ { get; set; }

		[ImportExportColumnName("Aug14")]
		[DisplayOrder(228)]
		[ImportExportExampleData("")]
		bool? Aug14_ { get; set; }

		[ImportExportColumnName("Sep14")]
		[DisplayOrder(229)]
		[ImportExportExampleData("")]
		bool? Sep14_ { get; set; }

		[ImportExportColumnName("Oct14")]
		[DisplayOrder(230)]
		[ImportExportExampleData("")]
		bool? Oct14_ { get; set; }

		[ImportExportColumnName("Nov14")]
		[DisplayOrder(231)]
		[ImportExportExampleData("")]
		bool? Nov14_ { get; set; }

		[ImportExportColumnName("Dec14")]
		[DisplayOrder(232)]
		[ImportExportExampleData("")]
		bool? Dec14_ { get; set; }

		[ImportExportColumnName("May14")]
		[DisplayOrder(233)]
		[ImportExportExampleData("")]
		bool? May14_ { get; set; }

		[ImportExportColumnName("Jun14")]
		[DisplayOrder(234)]
		[ImportExportExampleData("")]
		bool? Jun14_ { get; set; }

		[ImportExportColumnName("Mar14")]
		[DisplayOrder(235)]
		[ImportExportExampleData("")]
		bool? Mar14_ { get; set; }

		/// <summary>
		/// Persons 15 to 18 each follow one layout: Jan, the whole-year flag, Feb, Apr, Jul to Dec,
		/// May, Jun, then Mar. For person 15 that covers orders 236 to 248, and each later person
		/// is shifted by 13.
		/// </summary>
		[ImportExportColumnName("Jan15")]
		[DisplayOrder(236)]
		[ImportExportExampleData("")]
		bool? Jan15_ { get; set; }

		[ImportExportColumnName("Covered All 12 Months15")]
		[DisplayOrder(237)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months15_ { get; set; }

		[ImportExportColumnName("Feb15")]
		[DisplayOrder(238)]
		[ImportExportExampleData("")]
		bool? Feb15_ { get; set; }

		[ImportExportColumnName("Apr15")]
		[DisplayOrder(239)]
		[ImportExportExampleData("")]
		bool? Apr15_ { get; set; }

		[ImportExportColumnName("Jul15")]
		[DisplayOrder(240)]
		[ImportExportExampleData("")]
		bool? Jul15_ { get; set; }

		[ImportExportColumnName("Aug15")]
		[DisplayOrder(241)]
		[ImportExportExampleData("")]
		bool? Aug15_ { get; set; }

		[ImportExportColumnName("Sep15")]
		[DisplayOrder(242)]
		[ImportExportExampleData("")]
		bool? Sep15_ { get; set; }

		[ImportExportColumnName("Oct15")]
		[DisplayOrder(243)]
		[ImportExportExampleData("")]
		bool? Oct15_ { get; set; }

		[ImportExportColumnName("Nov15")]
		[DisplayOrder(244)]
		[ImportExportExampleData("")]
		bool? Nov15_ { get; set; }

		[ImportExportColumnName("Dec15")]
		[DisplayOrder(245)]
		[ImportExportExampleData("")]
		bool? Dec15_ { get; set; }

		[ImportExportColumnName("May15")]
		[DisplayOrder(246)]
		[ImportExportExampleData("")]
		bool? May15_ { get; set; }

		[ImportExportColumnName("Jun15")]
		[DisplayOrder(247)]
		[ImportExportExampleData("")]
		bool? Jun15_ { get; set; }

		[ImportExportColumnName("Mar15")]
		[DisplayOrder(248)]
		[ImportExportExampleData("")]
		bool? Mar15_ { get; set; }

		/// <summary>
		/// Person 16's run covers orders 249 to 261, from Jan16_ through Mar16_, in the same layout
		/// as person 15.
		/// </summary>
		[ImportExportColumnName("Jan16")]
		[DisplayOrder(249)]
		[ImportExportExampleData("")]
		bool? Jan16_ { get; set; }

		[ImportExportColumnName("Covered All 12 Months16")]
		[DisplayOrder(250)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months16_ { get; set; }

		[ImportExportColumnName("Feb16")]
		[DisplayOrder(251)]
		[ImportExportExampleData("")]
		bool? Feb16_ { get; set; }

		[ImportExportColumnName("Apr16")]
		[DisplayOrder(252)]
		[ImportExportExampleData("")]
		bool? Apr16_ { get; set; }

		[ImportExportColumnName("Jul16")]
		[DisplayOrder(253)]
		[ImportExportExampleData("")]
		bool? Jul16_ { get; set; }

		[ImportExportColumnName("Aug16")]
		[DisplayOrder(254)]
		[ImportExportExampleData("")]
		bool? Aug16_ { get; set; }

		[ImportExportColumnName("Sep16")]
		[DisplayOrder(255)]
		[ImportExportExampleData("")]
		bool? Sep16_ { get; set; }

		[ImportExportColumnName("Oct16")]
		[DisplayOrder(256)]
		[ImportExportExampleData("")]
		bool? Oct16_ { get; set; }

		[ImportExportColumnName("Nov16")]
		[DisplayOrder(257)]
		[ImportExportExampleData("")]
		bool? Nov16_ { get; set; }

		[ImportExportColumnName("Dec16")]
		[DisplayOrder(258)]
		[ImportExportExampleData("")]
		bool? Dec16_ { get; set; }

		[ImportExportColumnName("May16")]
		[DisplayOrder(259)]
		[ImportExportExampleData("")]
		bool? May16_ { get; set; }

		[ImportExportColumnName("Jun16")]
		[DisplayOrder(260)]
		[ImportExportExampleData("")]
		bool? Jun16_ { get; set; }

		[ImportExportColumnName("Mar16")]
		[DisplayOrder(261)]
		[ImportExportExampleData("")]
		bool? Mar16_ { get; set; }

		/// <summary>
		/// Person 17's run covers orders 262 to 274 and person 18's covers 275 to 287. Together
		/// they end the month flags; no month or whole-year flag has an order above 287.
		/// </summary>
		[ImportExportColumnName("Jan17")]
		[DisplayOrder(262)]
		[ImportExportExampleData("")]
		bool? Jan17_ { get; set; }

		[ImportExportColumnName("Covered All 12 Months17")]
		[DisplayOrder(263)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months17_ { get; set; }

		[ImportExportColumnName("Feb17")]
		[DisplayOrder(264)]
		[ImportExportExampleData("")]
		bool? Feb17_ { get; set; }

		[ImportExportColumnName("Apr17")]
		[DisplayOrder(265)]
		[ImportExportExampleData("")]
		bool? Apr17_ { get; set; }

		[ImportExportColumnName("Jul17")]
		[DisplayOrder(266)]
		[ImportExportExampleData("")]
		bool? Jul17_ { get; set; }

		[ImportExportColumnName("Aug17")]
		[DisplayOrder(267)]
		[ImportExportExampleData("")]
		bool? Aug17_ { get; set; }

		[ImportExportColumnName("Sep17")]
		[DisplayOrder(268)]
		[ImportExportExampleData("")]
		bool? Sep17_ { get; set; }

		[ImportExportColumnName("Oct17")]
		[DisplayOrder(269)]
		[ImportExportExampleData("")]
		bool? Oct17_ { get; set; }

		[ImportExportColumnName("Nov17")]
		[DisplayOrder(270)]
		[ImportExportExampleData("")]
		bool? Nov17_ { get; set; }

		[ImportExportColumnName("Dec17")]
		[DisplayOrder(271)]
		[ImportExportExampleData("")]
		bool? Dec17_ { get; set; }

		[ImportExportColumnName("May17")]
		[DisplayOrder(272)]
		[ImportExportExampleData("")]
		bool? May17_ { get; set; }

		[ImportExportColumnName("Jun17")]
		[DisplayOrder(273)]
		[ImportExportExampleData("")]
		bool? Jun17_ { get; set; }

		[ImportExportColumnName("Mar17")]
		[DisplayOrder(274)]
		[ImportExportExampleData("")]
		bool? Mar17_ { get; set; }

		[ImportExportColumnName("Jan18")]
		[DisplayOrder(275)]
		[ImportExportExampleData("")]
		bool? Jan18_ { get; set; }

		[ImportExportColumnName("Covered All 12 Months18")]
		[DisplayOrder(276)]
		[ImportExportExampleData("")]
		bool? Covered_all_12_months18_ { get; set; }

		[ImportExportColumnName("Feb18")]
		[DisplayOrder(277)]
		[ImportExportExampleData("")]
		bool? Feb18_ { get; set; }

		[ImportExportColumnName("Apr18")]
		[DisplayOrder(278)]
		[ImportExportExampleData("")]
		bool? Apr18_ { get; set; }

		[ImportExportColumnName("Jul18")]
		[DisplayOrder(279)]
		[ImportExportExampleData("")]
		bool? Jul18_ { get; set; }

		[ImportExportColumnName("Aug18")]
		[DisplayOrder(280)]
		[ImportExportExampleData("")]
		bool? Aug18_ { get; set; }

		[ImportExportColumnName("Sep18")]
		[DisplayOrder(281)]
		[ImportExportExampleData("")]
		bool? Sep18_ { get; set; }

		[ImportExportColumnName("Oct18")]
		[DisplayOrder(282)]
		[ImportExportExampleData("")]
		bool? Oct18_ { get; set; }

		[ImportExportColumnName("Nov18")]
		[DisplayOrder(283)]
		[ImportExportExampleData("")]
		bool? Nov18_ { get; set; }

		[ImportExportColumnName("Dec18")]
		[DisplayOrder(284)]
		[ImportExportExampleData("")]
		bool? Dec18_ { get; set; }

		[ImportExportColumnName("May18")]
		[DisplayOrder(285)]
		[ImportExportExampleData("")]
		bool? May18_ { get; set; }

		[ImportExportColumnName("Jun18")]
		[DisplayOrder(286)]
		[ImportExportExampleData("")]
		bool? Jun18_ { get; set; }

		[ImportExportColumnName("Mar18")]
		[DisplayOrder(287)]
		[ImportExportExampleData("")]
		bool? Mar18_ { get; set; }

		/// <summary>
		/// Taxpayer numbers and birth dates for persons 7 to 18 take orders 288 to 311, as pairs.
		/// Within a pair the number and date do not keep a fixed order: person 7's number comes
		/// before the date, while person 8's date comes before the number.
		/// </summary>
		[ImportExportColumnName("Covered Ssn Tin7")]
		[DisplayOrder(288)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN7_ { get; set; }

		[ImportExportColumnName("Covered Dob7")]
		[DisplayOrder(289)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB7_ { get; set; }

		[ImportExportColumnName("Covered Dob8")]
		[DisplayOrder(290)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB8_ { get; set; }

		[ImportExportColumnName("Covered Ssn Tin8")]
		[DisplayOrder(291)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN8_ { get; set; }

		[ImportExportColumnName("Covered Dob9")]
		[DisplayOrder(292)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB9_ { get; set; }

		[ImportExportColumnName("Covered Ssn Tin9")]
		[DisplayOrder(293)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN9_ { get; set; }

		[ImportExportColumnName("Covered Ssn Tin10")]
		[DisplayOrder(294)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN10_ { get; set; }

		[ImportExportColumnName("Covered Dob10")]
		[DisplayOrder(295)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB10_ { get; set; }

		[ImportExportColumnName("Covered Dob11")]
		[DisplayOrder(296)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB11_ { get; set; }

		[ImportExportColumnName("Covered Ssn Tin11")]
		[DisplayOrder(297)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN11_ { get; set; }

		[ImportExportColumnName("Covered Dob12")]
		[DisplayOrder(298)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB12_ { get; set; }

		[ImportExportColumnName("Covered Ssn Tin12")]
		[DisplayOrder(299)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN12_ { get; set; }

		[ImportExportColumnName("Covered Ssn Tin13")]
		[DisplayOrder(300)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN13_ { get; set; }

		[ImportExportColumnName("Covered Dob13")]
		[DisplayOrder(301)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB13_ { get; set; }

		[ImportExportColumnName("Covered Ssn Tin14")]
		[DisplayOrder(302)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN14_ { get; set; }

		[ImportExportColumnName("Covered Dob14")]
		[DisplayOrder(303)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB14_ { get; set; }

		[ImportExportColumnName("Covered Ssn Tin15")]
		[DisplayOrder(304)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN15_ { get; set; }

		[ImportExportColumnName("Covered Dob15")]
		[DisplayOrder(305)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB15_ { get; set; }

		[ImportExportColumnName("Covered Dob16")]
		[DisplayOrder(306)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB16_ { get; set; }

		[ImportExportColumnName("Covered Ssn Tin16")]
		[DisplayOrder(307)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN16_ { get; set; }

		[ImportExportColumnName("Covered Dob17")]
		[DisplayOrder(308)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB17_ { get; set; }

		[ImportExportColumnName("Covered Ssn Tin17")]
		[DisplayOrder(309)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN17_ { get; set; }

		[ImportExportColumnName("Covered Ssn Tin18")]
		[DisplayOrder(310)]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		String Covered_SSN_TIN18_ { get; set; }

		[ImportExportColumnName("Covered Dob18")]
		[DisplayOrder(311)]
		[ImportExportExampleData("")]
		DateTime? Covered_DOB18_ { get; set; }

		/// <summary>
		/// Names for persons 7 to 18 take orders 312 to 347, in groups of three. Person 7 runs
		/// first, middle, last. Persons 8 to 18 run last, middle, first; for example, Lastname8 is
		/// at 315 and Firstname8 at 317.
		/// </summary>
		[ImportExportColumnName("Covered Firstname7")]
		[DisplayOrder(312)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName7_ { get; set; }

		[ImportExportColumnName("Covered Middleinitial7")]
		[DisplayOrder(313)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial7_ { get; set; }

		[ImportExportColumnName("Covered Lastname7")]
		[DisplayOrder(314)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName7_ { get; set; }

		[ImportExportColumnName("Covered Lastname8")]
		[DisplayOrder(315)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName8_ { get; set; }

		[ImportExportColumnName("Covered Middleinitial8")]
		[DisplayOrder(316)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial8_ { get; set; }

		[ImportExportColumnName("Covered Firstname8")]
		[DisplayOrder(317)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName8_ { get; set; }

		[ImportExportColumnName("Covered Lastname9")]
		[DisplayOrder(318)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName9_ { get; set; }

		[ImportExportColumnName("Covered Middleinitial9")]
		[DisplayOrder(319)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial9_ { get; set; }

		[ImportExportColumnName("Covered Firstname9")]
		[DisplayOrder(320)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName9_ { get; set; }

		[ImportExportColumnName("Covered Lastname10")]
		[DisplayOrder(321)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName10_ { get; set; }

		[ImportExportColumnName("Covered Middleinitial10")]
		[DisplayOrder(322)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial10_ { get; set; }

		[ImportExportColumnName("Covered Firstname10")]
		[DisplayOrder(323)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName10_ { get; set; }

		[ImportExportColumnName("Covered Lastname11")]
		[DisplayOrder(324)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName11_ { get; set; }

		[ImportExportColumnName("Covered Middleinitial11")]
		[DisplayOrder(325)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial11_ { get; set; }

		[ImportExportColumnName("Covered Firstname11")]
		[DisplayOrder(326)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName11_ { get; set; }

		[ImportExportColumnName("Covered Lastname12")]
		[DisplayOrder(327)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName12_ { get; set; }

		[ImportExportColumnName("Covered Middleinitial12")]
		[DisplayOrder(328)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial12_ { get; set; }

		[ImportExportColumnName("Covered Firstname12")]
		[DisplayOrder(329)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName12_ { get; set; }

		[ImportExportColumnName("Covered Lastname13")]
		[DisplayOrder(330)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName13_ { get; set; }

		[ImportExportColumnName("Covered Middleinitial13")]
		[DisplayOrder(331)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial13_ { get; set; }

		[ImportExportColumnName("Covered Firstname13")]
		[DisplayOrder(332)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName13_ { get; set; }

		[ImportExportColumnName("Covered Lastname14")]
		[DisplayOrder(333)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName14_ { get; set; }

		[ImportExportColumnName("Covered Middleinitial14")]
		[DisplayOrder(334)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial14_ { get; set; }

		[ImportExportColumnName("Covered Firstname14")]
		[DisplayOrder(335)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName14_ { get; set; }

		[ImportExportColumnName("Covered Lastname15")]
		[DisplayOrder(336)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName15_ { get; set; }

		[ImportExportColumnName("Covered Middleinitial15")]
		[DisplayOrder(337)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial15_ { get; set; }

		[ImportExportColumnName("Covered Firstname15")]
		[DisplayOrder(338)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName15_ { get; set; }

		[ImportExportColumnName("Covered Lastname16")]
		[DisplayOrder(339)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName16_ { get; set; }

		[ImportExportColumnName("Covered Middleinitial16")]
		[DisplayOrder(340)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial16_ { get; set; }

		[ImportExportColumnName("Covered Firstname16")]
		[DisplayOrder(341)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName16_ { get; set; }

		[ImportExportColumnName("Covered Lastname17")]
		[DisplayOrder(342)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName17_ { get; set; }

		[ImportExportColumnName("Covered Middleinitial17")]
		[DisplayOrder(343)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial17_ { get; set; }

		[ImportExportColumnName("Covered Firstname17")]
		[DisplayOrder(344)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName17_ { get; set; }

		[ImportExportColumnName("Covered Lastname18")]
		[DisplayOrder(345)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_LastName18_ { get; set; }

		[ImportExportColumnName("Covered Middleinitial18")]
		[DisplayOrder(346)]
		[ImportExportExampleData("")]
		[MaxLength(1)]
		String Covered_MiddleInitial18_ { get; set; }

		[ImportExportColumnName("Covered Firstname18")]
		[DisplayOrder(347)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_FirstName18_ { get; set; }

		/// <summary>
		/// Suffixes for persons 7 to 18 take consecutive orders 348 to 359 in person order, each
		/// with the 20-character limit used by suffixes 1 to 6.
		/// </summary>
		[ImportExportColumnName("Covered Suffix7")]
		[DisplayOrder(348)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix7_ { get; set; }

		[ImportExportColumnName("Covered Suffix8")]
		[DisplayOrder(349)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix8_ { get; set; }

		[ImportExportColumnName("Covered Suffix9")]
		[DisplayOrder(350)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix9_ { get; set; }

		[ImportExportColumnName("Covered Suffix10")]
		[DisplayOrder(351)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix10_ { get; set; }

		[ImportExportColumnName("Covered Suffix11")]
		[DisplayOrder(352)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix11_ { get; set; }

		[ImportExportColumnName("Covered Suffix12")]
		[DisplayOrder(353)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix12_ { get; set; }

		[ImportExportColumnName("Covered Suffix13")]
		[DisplayOrder(354)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix13_ { get; set; }

		[ImportExportColumnName("Covered Suffix14")]
		[DisplayOrder(355)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix14_ { get; set; }

		[ImportExportColumnName("Covered Suffix15")]
		[DisplayOrder(356)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix15_ { get; set; }

		[ImportExportColumnName("Covered Suffix16")]
		[DisplayOrder(357)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix16_ { get; set; }

		[ImportExportColumnName("Covered Suffix17")]
		[DisplayOrder(358)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix17_ { get; set; }

		[ImportExportColumnName("Covered Suffix18")]
		[DisplayOrder(359)]
		[ImportExportExampleData("")]
		[MaxLength(20)]
		String Covered_Suffix18_ { get; set; }

		/// <summary>
		/// Responsible-party and employer contact fields interleave from order 360 to 367. Address
		/// lines and email allow 250 characters and phone allows 25. Each party has a second
		/// address line that is separate from its first.
		/// </summary>
		[ImportExportColumnName("Responsible Address")]
		[DisplayOrder(360)]
		[ImportExportExampleData("")]
		[MaxLength(250)]
		String Responsible_Address_ { get; set; }

		[ImportExportColumnName("Employer Address")]
		[DisplayOrder(361)]
		[ImportExportExampleData("")]
		[MaxLength(250)]
		String Employer_Address_ { get; set; }

		[ImportExportColumnName("Responsible Address 2")]
		[DisplayOrder(362)]
		[ImportExportExampleData("")]
		[MaxLength(250)]
		String Responsible_Address_2_ { get; set; }

		[ImportExportColumnName("Responsible Phone")]
		[DisplayOrder(363)]
		[ImportExportExampleData("")]
		[MaxLength(25)]
		String Responsible_Phone_ { get; set; }

		[ImportExportColumnName("Responsible Email")]
		[DisplayOrder(364)]
		[ImportExportExampleData("")]
		[MaxLength(250)]
		String Responsible_Email_ { get; set; }

		[ImportExportColumnName("Employer Address 2")]
		[DisplayOrder(365)]
		[ImportExportExampleData("")]
		[MaxLength(250)]
		String Employer_Address_2_ { get; set; }

		[ImportExportColumnName("Employer Phone")]
		[DisplayOrder(366)]
		[ImportExportExampleData("")]
		[MaxLength(25)]
		String Employer_Phone_ { get; set; }

		[ImportExportColumnName("Employer Email")]
		[DisplayOrder(367)]
		[ImportExportExampleData("")]
		[MaxLength(250)]
		String Employer_Email_ { get; set; }

		/// <summary>
		/// This combined issuer city, state, country and ZIP field allows 60 characters. It sits
		/// alongside separate issuer city, state, ZIP and country-code fields. The interface does
		/// not link the combined field to those separate fields, so nothing here keeps them
		/// consistent.
		/// </summary>
		[ImportExportColumnName("Issuer City State Country Zip")]
		[DisplayOrder(368)]
		[ImportExportExampleData("")]
		[MaxLength(60)]
		String Issuer_City_state_country_zip_ { get; set; }

		/// <summary>
		/// The responsible party also has both a combined city-state-country-ZIP field and separate
		/// city, state, ZIP and country-code fields. The combined field here shares the
		/// 60-character limit of the issuer's combined field.
		/// </summary>
		[ImportExportColumnName("Responsible City State Country Zip")]
		[DisplayOrder(369)]
		[ImportExportExampleData("")]
		[MaxLength(60)]
		String Responsible_city_state_country_zip_ { get; set; }

		/// <summary>
		/// This combined name field allows 70 characters, while the separate First_name_,
		/// Middle_name_ and Last_name_ fields allow 250, 20 and 20. For example, a first name at
		/// its full 250-character limit cannot be copied into this field. The interface does not
		/// derive one form from the other.
		/// </summary>
		[ImportExportColumnName("Responsible First Middle Last")]
		[DisplayOrder(370)]
		[ImportExportExampleData("")]
		[MaxLength(70)]
		String Responsible_First_Middle_Last_ { get; set; }

		/// <summary>
		/// Suffix_ has no number and allows 25 characters, against 20 for the numbered
		/// covered-person suffixes. It sits at order 371, away from the unnumbered name fields at
		/// 127 to 129.
		/// </summary>
		[ImportExportColumnName("Suffix")]
		[DisplayOrder(371)]
		[ImportExportExampleData("")]
		[MaxLength(25)]
		String Suffix_ { get; set; }

		/// <summary>
		/// ZIP fields for the employer, responsible party and issuer each allow 15 characters. A
		/// hyphenated nine-digit NNNNN-NNNN code is 10, which leaves room for longer postal codes.
		/// </summary>
		[ImportExportColumnName("Employer Zip Code")]
		[DisplayOrder(372)]
		[ImportExportExampleData("")]
		[MaxLength(15)]
		String Employer_ZIP_code_ { get; set; }

		/// <summary>
		/// Employer and responsible-party country codes allow 100 characters. The issuer's country
		/// code at order 377 allows only 15. A value that fits the first two fields can therefore
		/// exceed the issuer's limit.
		/// </summary>
		[ImportExportColumnName("Employer Country Code")]
		[DisplayOrder(373)]
		[ImportExportExampleData("")]
		[MaxLength(100)]
		String Employer_Country_code_ { get; set; }

		[ImportExportColumnName("Responsible Zipcode")]
		[DisplayOrder(374)]
		[ImportExportExampleData("")]
		[MaxLength(15)]
		String Responsible_Zipcode_ { get; set; }

		[ImportExportColumnName("Responsible Country Code")]
		[DisplayOrder(375)]
		[ImportExportExampleData("")]
		[MaxLength(100)]
		String Responsible_Country_code_ { get; set; }

		[ImportExportColumnName("Issuer Zipcode")]
		[DisplayOrder(376)]
		[ImportExportExampleData("")]
		[MaxLength(15)]
		String Issuer_Zipcode_ { get; set; }

		[ImportExportColumnName("Issuer Country Code")]
		[DisplayOrder(377)]
		[ImportExportExampleData("")]
		[MaxLength(15)]
		String Issuer_Country_code_ { get; set; }

		[ImportExportColumnName("Responsible City Town")]
		[DisplayOrder(378)]
		[ImportExportExampleData("")]
		[MaxLength(60)]
		String Responsible_City_town_ { get; set; }

		/// <summary>
		/// Origin_health_cover_ allows 60 characters and has the highest order value, 379. A new
		/// member that keeps the current numbering would take 380. Every implementing class must
		/// also add that member, because the interface gives it no body.
		/// </summary>
		[ImportExportColumnName("Origin Health Cover")]
		[DisplayOrder(379)]
		[ImportExportExampleData("")]
		[MaxLength(60)]
		String Origin_health_cover_ { get; set; }
	}
}
