/*
 * Flattens one Form1095C into an ordered list of named values. It reads this instance's properties
 * and wraps each in the FieldData subclass for its kind: FieldDataString for text,
 * FieldDataDecimal for contribution amounts, FieldDataBool for flags and FieldDataDate for birth
 * dates. ToFieldData is the only method here. It takes no arguments, changes no state and builds a
 * fresh list on every call, so it can be called at any time and as often as needed. The 319
 * entries follow a fixed layout: employer and employee details, four monthly groups, thirteen
 * covered-person rows, then the void, corrected and combined-text entries.
 */
using DorbeVo.Forms2020;

using DorbeVo;
using FireFormPDF;

using System.Collections.Generic;

namespace RalriTo.Forms2020
{
	public partial class Form1095C
		 : I_1095_C, IId, IFormValidation, IFireFormPayer, IFireFormRecipient
	{
		/// <summary>
		/// Returns a new list on each call, so a caller may add to or reorder the result without
		/// affecting the form or later calls. The only inputs are this instance's properties, each
		/// read once in the order of the Add calls. Whatever a property holds at that moment is
		/// passed straight to the entry's Value, because nothing here checks, trims or converts it.
		/// In most entries the Name is the property name followed by #, as with ALE_Name and
		/// "ALE_Name#"; the exceptions are noted where they occur.
		/// </summary>
		public List<FieldData> ToFieldData()
		{
			// List<T> keeps entries in insertion order, so each entry's index is set by its
			// position below. For example, Employer_EIN_# is at index 0 and
			// Employee_Contr_12Months_# is at index 38. The list starts at default capacity and
			// grows as the Add calls run.
			List<FieldData> oFDs = new List<FieldData>();

			// Employer block, indexes 0 to 9: EIN, name, two street lines, city, state, ZIP,
			// country, phone and email, all FieldDataString. The Name string is the only thing
			// tying a value to its slot, and nothing here derives it from the property. Keep each
			// one exactly as written, including the trailing #.
			oFDs.Add( new FieldDataString() { Name = "Employer_EIN_#", Value = Employer_EIN_ } );
			oFDs.Add( new FieldDataString() { Name = "ALE_Name#", Value = ALE_Name } );
			// The street address takes two entries, and their Name strings use different prefixes:
			// ALE_Street_Addresses# and Employers_address_2#. Editing one line of the address
			// means finding both entries by their own names.
			oFDs.Add( new FieldDataString() { Name = "ALE_Street_Addresses#", Value = ALE_Street_Addresses } );
			oFDs.Add( new FieldDataString() { Name = "Employers_address_2#", Value = Employers_address_2 } );
			oFDs.Add( new FieldDataString() { Name = "ALE_City_Town_#", Value = ALE_City_Town_ } );
			oFDs.Add( new FieldDataString() { Name = "ALE_State_province_#", Value = ALE_State_province_ } );
			oFDs.Add( new FieldDataString() { Name = "ALE_ZIP_Foreign_#", Value = ALE_ZIP_Foreign_ } );
			oFDs.Add( new FieldDataString() { Name = "ALE_Country_#", Value = ALE_Country_ } );
			oFDs.Add( new FieldDataString() { Name = "Employer_Tel_number_#", Value = Employer_Tel_number_ } );
			oFDs.Add( new FieldDataString() { Name = "Payer_email_#", Value = Payer_email_ } );
			// Employee block, indexes 10 to 22: SSN, first, middle and last name, suffix, two
			// street lines, city, state, ZIP, country, phone and email. Each Name here is the
			// property name followed by #, spelling included. A Name changed without its property,
			// or the reverse, breaks that pairing.
			oFDs.Add( new FieldDataString() { Name = "Employee_SSN_#", Value = Employee_SSN_ } );
			oFDs.Add( new FieldDataString() { Name = "Employee_First_name_#", Value = Employee_First_name_ } );
			oFDs.Add( new FieldDataString() { Name = "Employee_Middle_name_#", Value = Employee_Middle_name_ } );
			oFDs.Add( new FieldDataString() { Name = "Employee_Last_name_#", Value = Employee_Last_name_ } );
			oFDs.Add( new FieldDataString() { Name = "Employees_suffix_#", Value = Employees_suffix_ } );
			oFDs.Add( new FieldDataString() { Name = "Employee_Street_Addresses#", Value = Employee_Street_Addresses } );
			oFDs.Add( new FieldDataString() { Name = "Emploee_Street_Address2#", Value = Emploee_Street_Address2 } );
			oFDs.Add( new FieldDataString() { Name = "Employee_City_town_#", Value = Employee_City_town_ } );
			oFDs.Add( new FieldDataString() { Name = "Employee_State_Province_#", Value = Employee_State_Province_ } );
			oFDs.Add( new FieldDataString() { Name = "Employee_ZIP_Foreign_Code_#", Value = Employee_ZIP_Foreign_Code_ } );
			oFDs.Add( new FieldDataString() { Name = "Employee_Country_#", Value = Employee_Country_ } );
			oFDs.Add( new FieldDataString() { Name = "Recipient_phone_#", Value = Recipient_phone_ } );
			oFDs.Add( new FieldDataString() { Name = "Recipient_email_#", Value = Recipient_email_ } );
			// Age at index 23 and plan start month at index 24 are both sent as FieldDataString.
			// This method does no number or date formatting, so the text sent is whatever those
			// properties return.
			oFDs.Add( new FieldDataString() { Name = "Employee__Age_Jan_First_#", Value = Employee__Age_Jan_First_ } );
			oFDs.Add( new FieldDataString() { Name = "Plan_start_month_fmt_#", Value = Plan_start_month_fmt_ } );
			// A C# identifier cannot begin with a digit, so the property is
			// _12months_Offer_Coverage_ with a leading underscore, while the Name keeps 12months.
			// This is one of the places where the Name is not the property name plus #. It sits at
			// index 25.
			oFDs.Add( new FieldDataString() { Name = "12months_Offer_Coverage_#", Value = _12months_Offer_Coverage_ } );
			// January to December offer entries fill indexes 26 to 37, straight after the index 25
			// entry. The offer, contribution, 4980H and ZIP groups each hold 13 entries: one lead
			// entry, then twelve month entries in calendar order. September is spelled Sept in
			// these first three groups.
			oFDs.Add( new FieldDataString() { Name = "Jan_Coverage_#", Value = Jan_Coverage_ } );
			oFDs.Add( new FieldDataString() { Name = "Feb_Coverage_#", Value = Feb_Coverage_ } );
			oFDs.Add( new FieldDataString() { Name = "Mar_Coverage_#", Value = Mar_Coverage_ } );
			oFDs.Add( new FieldDataString() { Name = "Apr_Coverage_#", Value = Apr_Coverage_ } );
			oFDs.Add( new FieldDataString() { Name = "May_Coverage_#", Value = May_Coverage_ } );
			oFDs.Add( new FieldDataString() { Name = "Jun_Coverage_#", Value = Jun_Coverage_ } );
			oFDs.Add( new FieldDataString() { Name = "Jul_Coverage_#", Value = Jul_Coverage_ } );
			oFDs.Add( new FieldDataString() { Name = "Aug_Coverage_#", Value = Aug_Coverage_ } );
			oFDs.Add( new FieldDataString() { Name = "Sept_Coverage_#", Value = Sept_Coverage_ } );
			oFDs.Add( new FieldDataString() { Name = "Oct_Coverage_#", Value = Oct_Coverage_ } );
			oFDs.Add( new FieldDataString() { Name = "Nov_Coverage_#", Value = Nov_Coverage_ } );
			oFDs.Add( new FieldDataString() { Name = "Dec_Coverage_#", Value = Dec_Coverage_ } );

			// Contribution amounts are the only FieldDataDecimal entries, at indexes 38 to 50: the
			// 12Months lead, then January through December. No rounding or currency formatting is
			// applied here, so values pass through at whatever precision the properties hold.
			oFDs.Add( new FieldDataDecimal() { Name = "Employee_Contr_12Months_#", Value = Employee_Contr_12Months_ } );
			oFDs.Add( new FieldDataDecimal() { Name = "Employee_Contr_Jan_#", Value = Employee_Contr_Jan_ } );
			oFDs.Add( new FieldDataDecimal() { Name = "Employee_Contr_Feb_#", Value = Employee_Contr_Feb_ } );
			oFDs.Add( new FieldDataDecimal() { Name = "Employee_Contr_Mar_#", Value = Employee_Contr_Mar_ } );
			oFDs.Add( new FieldDataDecimal() { Name = "Employee_Contr_Apr_#", Value = Employee_Contr_Apr_ } );
			oFDs.Add( new FieldDataDecimal() { Name = "Employee_Contr_May_#", Value = Employee_Contr_May_ } );
			oFDs.Add( new FieldDataDecimal() { Name = "Employee_Contr_Jun_#", Value = Employee_Contr_Jun_ } );
			oFDs.Add( new FieldDataDecimal() { Name = "Employee_Contr_Jul_#", Value = Employee_Contr_Jul_ } );
			oFDs.Add( new FieldDataDecimal() { Name = "Employee_Contr_Aug_#", Value = Employee_Contr_Aug_ } );
			oFDs.Add( new FieldDataDecimal() { Name = "Employee_Contr_Sept_#", Value = Employee_Contr_Sept_ } );
			oFDs.Add( new FieldDataDecimal() { Name = "Employee_Contr_Oct_#", Value = Employee_Contr_Oct_ } );
			oFDs.Add( new FieldDataDecimal() { Name = "Employee_Contr_Nov_#", Value = Employee_Contr_Nov_ } );
			oFDs.Add( new FieldDataDecimal() { Name = "Employee_Contr_Dec_#", Value = Employee_Contr_Dec_ } );

			// Indexes 51 to 63: Safe_Habor_Other_Relieve_# leads, followed by the twelve
			// Section_4980H month entries, all strings. The spelling of the lead Name and property
			// is used as is; changing either alone breaks the pairing.
			oFDs.Add( new FieldDataString() { Name = "Safe_Habor_Other_Relieve_#", Value = Safe_Habor_Other_Relieve_ } );
			oFDs.Add( new FieldDataString() { Name = "Section_4980H_Jan_#", Value = Section_4980H_Jan_ } );
			oFDs.Add( new FieldDataString() { Name = "Section_4980H_Feb_#", Value = Section_4980H_Feb_ } );
			oFDs.Add( new FieldDataString() { Name = "Section_4980H_Mar_#", Value = Section_4980H_Mar_ } );
			oFDs.Add( new FieldDataString() { Name = "Section_4980H_Apr_#", Value = Section_4980H_Apr_ } );
			oFDs.Add( new FieldDataString() { Name = "Section_4980H_May_#", Value = Section_4980H_May_ } );
			oFDs.Add( new FieldDataString() { Name = "Section_4980H_Jun_#", Value = Section_4980H_Jun_ } );
			oFDs.Add( new FieldDataString() { Name = "Section_4980H_Jul_#", Value = Section_4980H_Jul_ } );
			oFDs.Add( new FieldDataString() { Name = "Section_4980H_Aug_#", Value = Section_4980H_Aug_ } );
			oFDs.Add( new FieldDataString() { Name = "Section_4980H_Sept_#", Value = Section_4980H_Sept_ } );
			oFDs.Add( new FieldDataString() { Name = "Section_4980H_Oct_#", Value = Section_4980H_Oct_ } );
			oFDs.Add( new FieldDataString() { Name = "Section_4980H_Nov_#", Value = Section_4980H_Nov_ } );
			oFDs.Add( new FieldDataString() { Name = "Section_4980H_Dec_#", Value = Section_4980H_Dec_ } );

			// ZIP group, indexes 64 to 76: ZIP_code_# leads, then the month entries. Their Name
			// strings use lower-case month words of mixed length, such as Zip_code_january_# next
			// to Zip_code_aug_# and Zip_code_sept_#. One shared month list could not produce both
			// these and the earlier groups' names.
			oFDs.Add( new FieldDataString() { Name = "ZIP_code_#", Value = ZIP_code_ } );
			oFDs.Add( new FieldDataString() { Name = "Zip_code_january_#", Value = Zip_code_january_ } );
			oFDs.Add( new FieldDataString() { Name = "Zip_code_february_#", Value = Zip_code_february_ } );
			oFDs.Add( new FieldDataString() { Name = "Zip_code_march_#", Value = Zip_code_march_ } );
			oFDs.Add( new FieldDataString() { Name = "Zip_code_april_#", Value = Zip_code_april_ } );
			oFDs.Add( new FieldDataString() { Name = "Zip_code_may_#", Value = Zip_code_may_ } );
			oFDs.Add( new FieldDataString() { Name = "Zip_code_june_#", Value = Zip_code_june_ } );
			oFDs.Add( new FieldDataString() { Name = "Zip_code_july_#", Value = Zip_code_july_ } );
			oFDs.Add( new FieldDataString() { Name = "Zip_code_aug_#", Value = Zip_code_aug_ } );
			oFDs.Add( new FieldDataString() { Name = "Zip_code_sept_#", Value = Zip_code_sept_ } );
			oFDs.Add( new FieldDataString() { Name = "Zip_code_oct_#", Value = Zip_code_oct_ } );
			oFDs.Add( new FieldDataString() { Name = "Zip_code_nov_#", Value = Zip_code_nov_ } );
			oFDs.Add( new FieldDataString() { Name = "Zip_code_dec_#", Value = Zip_code_dec_ } );

			// Single flag at index 77, just before the covered-person rows. Like every entry in
			// this method, it is added unconditionally, even when no row below holds data.
			oFDs.Add( new FieldDataBool() { Name = "Covered_individuals_#", Value = Covered_individuals_ } );

			// Covered-person row 1 starts at index 78. Each of the thirteen rows adds exactly 18
			// entries in the same order: first name, middle initial, last name, SSN or TIN, date
			// of birth, the all-12-months flag, then twelve month flags. Row n therefore starts at
			// 78 + 18 × (n − 1); for row 3 that is 78 + 36 = 114. Empty rows are written too, so
			// the list length never depends on how many people are covered.
			oFDs.Add( new FieldDataString() { Name = "Covered_FirstName1_#", Value = Covered_FirstName1_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_MiddleInitial1_#", Value = Covered_MiddleInitial1_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_LastName1_#", Value = Covered_LastName1_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_SSN_TIN1_#", Value = Covered_SSN_TIN1_ } );
			// The birth date uses FieldDataDate, the only such entry in each row. It is passed
			// through with no date formatting here.
			oFDs.Add( new FieldDataDate() { Name = "Covered_DOB1_#", Value = Covered_DOB1_ } );
			// The all-12-months flag and the twelve month flags that follow are separate entries.
			// Nothing here derives one from the others, so each is sent exactly as its property
			// holds it.
			oFDs.Add( new FieldDataBool() { Name = "Covered_all_12_months1_#", Value = Covered_all_12_months1_ } );
			// In rows 1 to 11, the month flags read CoveredJanuaryN through CoveredNovemberN, but
			// the Names use short forms such as Jan1_#. Here the Name cannot be built from the
			// property name. September uses Sep in these Names, unlike Sept in the earlier groups.
			oFDs.Add( new FieldDataBool() { Name = "Jan1_#", Value = CoveredJanuary1 } );
			oFDs.Add( new FieldDataBool() { Name = "Feb1_#", Value = CoveredFebruary1 } );
			oFDs.Add( new FieldDataBool() { Name = "Mar1_#", Value = CoveredMarch1 } );
			oFDs.Add( new FieldDataBool() { Name = "Apr1_#", Value = CoveredApril1 } );
			oFDs.Add( new FieldDataBool() { Name = "May1_#", Value = CoveredMay1 } );
			oFDs.Add( new FieldDataBool() { Name = "Jun1_#", Value = CoveredJune1 } );
			oFDs.Add( new FieldDataBool() { Name = "Jul1_#", Value = CoveredJuly1 } );
			oFDs.Add( new FieldDataBool() { Name = "Aug1_#", Value = CoveredAugust1 } );
			oFDs.Add( new FieldDataBool() { Name = "Sep1_#", Value = CoveredSeptember1 } );
			oFDs.Add( new FieldDataBool() { Name = "Oct1_#", Value = CoveredOctober1 } );
			oFDs.Add( new FieldDataBool() { Name = "Nov1_#", Value = CoveredNovember1 } );
			// December breaks the row's pattern: Name Dec1_# is paired with property Dec1_, not a
			// Covered-prefixed property. Rows 2 to 11 do the same, so a change to the December
			// source must be made in each of those rows.
			oFDs.Add( new FieldDataBool() { Name = "Dec1_#", Value = Dec1_ } );

			// Row 2 starts at index 96 (78 + 18). It keeps row 1's 18-entry layout, with suffix 2
			// on every Name and property, and again reads December from Dec2_.
			oFDs.Add( new FieldDataString() { Name = "Covered_FirstName2_#", Value = Covered_FirstName2_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_MiddleInitial2_#", Value = Covered_MiddleInitial2_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_LastName2_#", Value = Covered_LastName2_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_SSN_TIN2_#", Value = Covered_SSN_TIN2_ } );
			oFDs.Add( new FieldDataDate() { Name = "Covered_DOB2_#", Value = Covered_DOB2_ } );
			oFDs.Add( new FieldDataBool() { Name = "Covered_all_12_months2_#", Value = Covered_all_12_months2_ } );
			oFDs.Add( new FieldDataBool() { Name = "Jan2_#", Value = CoveredJanuary2 } );
			oFDs.Add( new FieldDataBool() { Name = "Feb2_#", Value = CoveredFebruary2 } );
			oFDs.Add( new FieldDataBool() { Name = "Mar2_#", Value = CoveredMarch2 } );
			oFDs.Add( new FieldDataBool() { Name = "Apr2_#", Value = CoveredApril2 } );
			oFDs.Add( new FieldDataBool() { Name = "May2_#", Value = CoveredMay2 } );
			oFDs.Add( new FieldDataBool() { Name = "Jun2_#", Value = CoveredJune2 } );
			oFDs.Add( new FieldDataBool() { Name = "Jul2_#", Value = CoveredJuly2 } );
			oFDs.Add( new FieldDataBool() { Name = "Aug2_#", Value = CoveredAugust2 } );
			oFDs.Add( new FieldDataBool() { Name = "Sep2_#", Value = CoveredSeptember2 } );
			oFDs.Add( new FieldDataBool() { Name = "Oct2_#", Value = CoveredOctober2 } );
			oFDs.Add( new FieldDataBool() { Name = "Nov2_#", Value = CoveredNovember2 } );
			oFDs.Add( new FieldDataBool() { Name = "Dec2_#", Value = Dec2_ } );

			// Row 3 spans indexes 114 to 131 and follows the same layout, with suffix 3.
			oFDs.Add( new FieldDataString() { Name = "Covered_FirstName3_#", Value = Covered_FirstName3_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_MiddleInitial3_#", Value = Covered_MiddleInitial3_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_LastName3_#", Value = Covered_LastName3_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_SSN_TIN3_#", Value = Covered_SSN_TIN3_ } );
			oFDs.Add( new FieldDataDate() { Name = "Covered_DOB3_#", Value = Covered_DOB3_ } );
			oFDs.Add( new FieldDataBool() { Name = "Covered_all_12_months3_#", Value = Covered_all_12_months3_ } );
			oFDs.Add( new FieldDataBool() { Name = "Jan3_#", Value = CoveredJanuary3 } );
			oFDs.Add( new FieldDataBool() { Name = "Feb3_#", Value = CoveredFebruary3 } );
			oFDs.Add( new FieldDataBool() { Name = "Mar3_#", Value = CoveredMarch3 } );
			oFDs.Add( new FieldDataBool() { Name = "Apr3_#", Value = CoveredApril3 } );
			oFDs.Add( new FieldDataBool() { Name = "May3_#", Value = CoveredMay3 } );
			oFDs.Add( new FieldDataBool() { Name = "Jun3_#", Value = CoveredJune3 } );
			oFDs.Add( new FieldDataBool() { Name = "Jul3_#", Value = CoveredJuly3 } );
			oFDs.Add( new FieldDataBool() { Name = "Aug3_#", Value = CoveredAugust3 } );
			oFDs.Add( new FieldDataBool() { Name = "Sep3_#", Value = CoveredSeptember3 } );
			oFDs.Add( new FieldDataBool() { Name = "Oct3_#", Value = CoveredOctober3 } );
			oFDs.Add( new FieldDataBool() { Name = "Nov3_#", Value = CoveredNovember3 } );
			oFDs.Add( new FieldDataBool() { Name = "Dec3_#", Value = Dec3_ } );

			// Row 4 spans indexes 132 to 149. Rows 4 to 9 add nothing beyond the changed suffix.
			oFDs.Add( new FieldDataString() { Name = "Covered_FirstName4_#", Value = Covered_FirstName4_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_MiddleInitial4_#", Value = Covered_MiddleInitial4_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_LastName4_#", Value = Covered_LastName4_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_SSN_TIN4_#", Value = Covered_SSN_TIN4_ } );
			oFDs.Add( new FieldDataDate() { Name = "Covered_DOB4_#", Value = Covered_DOB4_ } );
			oFDs.Add( new FieldDataBool() { Name = "Covered_all_12_months4_#", Value = Covered_all_12_months4_ } );
			oFDs.Add( new FieldDataBool() { Name = "Jan4_#", Value = CoveredJanuary4 } );
			oFDs.Add( new FieldDataBool() { Name = "Feb4_#", Value = CoveredFebruary4 } );
			oFDs.Add( new FieldDataBool() { Name = "Mar4_#", Value = CoveredMarch4 } );
			oFDs.Add( new FieldDataBool() { Name = "Apr4_#", Value = CoveredApril4 } );
			oFDs.Add( new FieldDataBool() { Name = "May4_#", Value = CoveredMay4 } );
			oFDs.Add( new FieldDataBool() { Name = "Jun4_#", Value = CoveredJune4 } );
			oFDs.Add( new FieldDataBool() { Name = "Jul4_#", Value = CoveredJuly4 } );
			oFDs.Add( new FieldDataBool() { Name = "Aug4_#", Value = CoveredAugust4 } );
			oFDs.Add( new FieldDataBool() { Name = "Sep4_#", Value = CoveredSeptember4 } );
			oFDs.Add( new FieldDataBool() { Name = "Oct4_#", Value = CoveredOctober4 } );
			oFDs.Add( new FieldDataBool() { Name = "Nov4_#", Value = CoveredNovember4 } );
			oFDs.Add( new FieldDataBool() { Name = "Dec4_#", Value = Dec4_ } );

			// Row 5 spans indexes 150 to 167.
			oFDs.Add( new FieldDataString() { Name = "Covered_FirstName5_#", Value = Covered_FirstName5_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_MiddleInitial5_#", Value = Covered_MiddleInitial5_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_LastName5_#", Value = Covered_LastName5_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_SSN_TIN5_#", Value = Covered_SSN_TIN5_ } );
			oFDs.Add( new FieldDataDate() { Name = "Covered_DOB5_#", Value = Covered_DOB5_ } );
			oFDs.Add( new FieldDataBool() { Name = "Covered_all_12_months5_#", Value = Covered_all_12_months5_ } );
			oFDs.Add( new FieldDataBool() { Name = "Jan5_#", Value = CoveredJanuary5 } );
			oFDs.Add( new FieldDataBool() { Name = "Feb5_#", Value = CoveredFebruary5 } );
			oFDs.Add( new FieldDataBool() { Name = "Mar5_#", Value = CoveredMarch5 } );
			oFDs.Add( new FieldDataBool() { Name = "Apr5_#", Value = CoveredApril5 } );
			oFDs.Add( new FieldDataBool() { Name = "May5_#", Value = CoveredMay5 } );
			oFDs.Add( new FieldDataBool() { Name = "Jun5_#", Value = CoveredJune5 } );
			oFDs.Add( new FieldDataBool() { Name = "Jul5_#", Value = CoveredJuly5 } );
			oFDs.Add( new FieldDataBool() { Name = "Aug5_#", Value = CoveredAugust5 } );
			oFDs.Add( new FieldDataBool() { Name = "Sep5_#", Value = CoveredSeptember5 } );
			oFDs.Add( new FieldDataBool() { Name = "Oct5_#", Value = CoveredOctober5 } );
			oFDs.Add( new FieldDataBool() { Name = "Nov5_#", Value = CoveredNovember5 } );
			oFDs.Add( new FieldDataBool() { Name = "Dec5_#", Value = Dec5_ } );

			// Row 6 spans indexes 168 to 185.
			oFDs.Add( new FieldDataString() { Name = "Covered_FirstName6_#", Value = Covered_FirstName6_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_MiddleInitial6_#", Value = Covered_MiddleInitial6_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_LastName6_#", Value = Covered_LastName6_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_SSN_TIN6_#", Value = Covered_SSN_TIN6_ } );
			oFDs.Add( new FieldDataDate() { Name = "Covered_DOB6_#", Value = Covered_DOB6_ } );
			oFDs.Add( new FieldDataBool() { Name = "Covered_all_12_months6_#", Value = Covered_all_12_months6_ } );
			oFDs.Add( new FieldDataBool() { Name = "Jan6_#", Value = CoveredJanuary6 } );
			oFDs.Add( new FieldDataBool() { Name = "Feb6_#", Value = CoveredFebruary6 } );
			oFDs.Add( new FieldDataBool() { Name = "Mar6_#", Value = CoveredMarch6 } );
			oFDs.Add( new FieldDataBool() { Name = "Apr6_#", Value = CoveredApril6 } );
			oFDs.Add( new FieldDataBool() { Name = "May6_#", Value = CoveredMay6 } );
			oFDs.Add( new FieldDataBool() { Name = "Jun6_#", Value = CoveredJune6 } );
			oFDs.Add( new FieldDataBool() { Name = "Jul6_#", Value = CoveredJuly6 } );
			oFDs.Add( new FieldDataBool() { Name = "Aug6_#", Value = CoveredAugust6 } );
			oFDs.Add( new FieldDataBool() { Name = "Sep6_#", Value = CoveredSeptember6 } );
			oFDs.Add( new FieldDataBool() { Name = "Oct6_#", Value = CoveredOctober6 } );
			oFDs.Add( new FieldDataBool() { Name = "Nov6_#", Value = CoveredNovember6 } );
			oFDs.Add( new FieldDataBool() { Name = "Dec6_#", Value = Dec6_ } );

			// Row 7 spans indexes 186 to 203.
			oFDs.Add( new FieldDataString() { Name = "Covered_FirstName7_#", Value = Covered_FirstName7_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_MiddleInitial7_#", Value = Covered_MiddleInitial7_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_LastName7_#", Value = Covered_LastName7_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_SSN_TIN7_#", Value = Covered_SSN_TIN7_ } );
			oFDs.Add( new FieldDataDate() { Name = "Covered_DOB7_#", Value = Covered_DOB7_ } );
			oFDs.Add( new FieldDataBool() { Name = "Covered_all_12_months7_#", Value = Covered_all_12_months7_ } );
			oFDs.Add( new FieldDataBool() { Name = "Jan7_#", Value = CoveredJanuary7 } );
			oFDs.Add( new FieldDataBool() { Name = "Feb7_#", Value = CoveredFebruary7 } );
			oFDs.Add( new FieldDataBool() { Name = "Mar7_#", Value = CoveredMarch7 } );
			oFDs.Add( new FieldDataBool() { Name = "Apr7_#", Value = CoveredApril7 } );
			oFDs.Add( new FieldDataBool() { Name = "May7_#", Value = CoveredMay7 } );
			oFDs.Add( new FieldDataBool() { Name = "Jun7_#", Value = CoveredJune7 } );
			oFDs.Add( new FieldDataBool() { Name = "Jul7_#", Value = CoveredJuly7 } );
			oFDs.Add( new FieldDataBool() { Name = "Aug7_#", Value = CoveredAugust7 } );
			oFDs.Add( new FieldDataBool() { Name = "Sep7_#", Value = CoveredSeptember7 } );
			oFDs.Add( new FieldDataBool() { Name = "Oct7_#", Value = CoveredOctober7 } );
			oFDs.Add( new FieldDataBool() { Name = "Nov7_#", Value = CoveredNovember7 } );
			oFDs.Add( new FieldDataBool() { Name = "Dec7_#", Value = Dec7_ } );

			// Row 8 spans indexes 204 to 221.
			oFDs.Add( new FieldDataString() { Name = "Covered_FirstName8_#", Value = Covered_FirstName8_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_MiddleInitial8_#", Value = Covered_MiddleInitial8_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_LastName8_#", Value = Covered_LastName8_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_SSN_TIN8_#", Value = Covered_SSN_TIN8_ } );
			oFDs.Add( new FieldDataDate() { Name = "Covered_DOB8_#", Value = Covered_DOB8_ } );
			oFDs.Add( new FieldDataBool() { Name = "Covered_all_12_months8_#", Value = Covered_all_12_months8_ } );
			oFDs.Add( new FieldDataBool() { Name = "Jan8_#", Value = CoveredJanuary8 } );
			oFDs.Add( new FieldDataBool() { Name = "Feb8_#", Value = CoveredFebruary8 } );
			oFDs.Add( new FieldDataBool() { Name = "Mar8_#", Value = CoveredMarch8 } );
			oFDs.Add( new FieldDataBool() { Name = "Apr8_#", Value = CoveredApril8 } );
			oFDs.Add( new FieldDataBool() { Name = "May8_#", Value = CoveredMay8 } );
			oFDs.Add( new FieldDataBool() { Name = "Jun8_#", Value = CoveredJune8 } );
			oFDs.Add( new FieldDataBool() { Name = "Jul8_#", Value = CoveredJuly8 } );
			oFDs.Add( new FieldDataBool() { Name = "Aug8_#", Value = CoveredAugust8 } );
			oFDs.Add( new FieldDataBool() { Name = "Sep8_#", Value = CoveredSeptember8 } );
			oFDs.Add( new FieldDataBool() { Name = "Oct8_#", Value = CoveredOctober8 } );
			oFDs.Add( new FieldDataBool() { Name = "Nov8_#", Value = CoveredNovember8 } );
			oFDs.Add( new FieldDataBool() { Name = "Dec8_#", Value = Dec8_ } );

			// Row 9 spans indexes 222 to 239.
			oFDs.Add( new FieldDataString() { Name = "Covered_FirstName9_#", Value = Covered_FirstName9_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_MiddleInitial9_#", Value = Covered_MiddleInitial9_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_LastName9_#", Value = Covered_LastName9_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_SSN_TIN9_#", Value = Covered_SSN_TIN9_ } );
			oFDs.Add( new FieldDataDate() { Name = "Covered_DOB9_#", Value = Covered_DOB9_ } );
			oFDs.Add( new FieldDataBool() { Name = "Covered_all_12_months9_#", Value = Covered_all_12_months9_ } );
			oFDs.Add( new FieldDataBool() { Name = "Jan9_#", Value = CoveredJanuary9 } );
			oFDs.Add( new FieldDataBool() { Name = "Feb9_#", Value = CoveredFebruary9 } );
			oFDs.Add( new FieldDataBool() { Name = "Mar9_#", Value = CoveredMarch9 } );
			oFDs.Add( new FieldDataBool() { Name = "Apr9_#", Value = CoveredApril9 } );
			oFDs.Add( new FieldDataBool() { Name = "May9_#", Value = CoveredMay9 } );
			oFDs.Add( new FieldDataBool() { Name = "Jun9_#", Value = CoveredJune9 } );
			oFDs.Add( new FieldDataBool() { Name = "Jul9_#", Value = CoveredJuly9 } );
			oFDs.Add( new FieldDataBool() { Name = "Aug9_#", Value = CoveredAugust9 } );
			oFDs.Add( new FieldDataBool() { Name = "Sep9_#", Value = CoveredSeptember9 } );
			oFDs.Add( new FieldDataBool() { Name = "Oct9_#", Value = CoveredOctober9 } );
			oFDs.Add( new FieldDataBool() { Name = "Nov9_#", Value = CoveredNovember9 } );
			oFDs.Add( new FieldDataBool() { Name = "Dec9_#", Value = Dec9_ } );

			// Row 10 spans indexes 240 to 257. From here the suffix has two digits, so Jan1_# and
			// Jan10_# differ only by the added 0 and are separate, distinct names.
			oFDs.Add( new FieldDataString() { Name = "Covered_FirstName10_#", Value = Covered_FirstName10_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_MiddleInitial10_#", Value = Covered_MiddleInitial10_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_LastName10_#", Value = Covered_LastName10_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_SSN_TIN10_#", Value = Covered_SSN_TIN10_ } );
			oFDs.Add( new FieldDataDate() { Name = "Covered_DOB10_#", Value = Covered_DOB10_ } );
			oFDs.Add( new FieldDataBool() { Name = "Covered_all_12_months10_#", Value = Covered_all_12_months10_ } );
			oFDs.Add( new FieldDataBool() { Name = "Jan10_#", Value = CoveredJanuary10 } );
			oFDs.Add( new FieldDataBool() { Name = "Feb10_#", Value = CoveredFebruary10 } );
			oFDs.Add( new FieldDataBool() { Name = "Mar10_#", Value = CoveredMarch10 } );
			oFDs.Add( new FieldDataBool() { Name = "Apr10_#", Value = CoveredApril10 } );
			oFDs.Add( new FieldDataBool() { Name = "May10_#", Value = CoveredMay10 } );
			oFDs.Add( new FieldDataBool() { Name = "Jun10_#", Value = CoveredJune10 } );
			oFDs.Add( new FieldDataBool() { Name = "Jul10_#", Value = CoveredJuly10 } );
			oFDs.Add( new FieldDataBool() { Name = "Aug10_#", Value = CoveredAugust10 } );
			oFDs.Add( new FieldDataBool() { Name = "Sep10_#", Value = CoveredSeptember10 } );
			oFDs.Add( new FieldDataBool() { Name = "Oct10_#", Value = CoveredOctober10 } );
			oFDs.Add( new FieldDataBool() { Name = "Nov10_#", Value = CoveredNovember10 } );
			oFDs.Add( new FieldDataBool() { Name = "Dec10_#", Value = Dec10_ } );

			// Row 11 spans indexes 258 to 275. It is the last row that reads month flags through
			// CoveredJanuaryN-style properties.
			oFDs.Add( new FieldDataString() { Name = "Covered_FirstName11_#", Value = Covered_FirstName11_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_MiddleInitial11_#", Value = Covered_MiddleInitial11_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_LastName11_#", Value = Covered_LastName11_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_SSN_TIN11_#", Value = Covered_SSN_TIN11_ } );
			oFDs.Add( new FieldDataDate() { Name = "Covered_DOB11_#", Value = Covered_DOB11_ } );
			oFDs.Add( new FieldDataBool() { Name = "Covered_all_12_months11_#", Value = Covered_all_12_months11_ } );
			oFDs.Add( new FieldDataBool() { Name = "Jan11_#", Value = CoveredJanuary11 } );
			oFDs.Add( new FieldDataBool() { Name = "Feb11_#", Value = CoveredFebruary11 } );
			oFDs.Add( new FieldDataBool() { Name = "Mar11_#", Value = CoveredMarch11 } );
			oFDs.Add( new FieldDataBool() { Name = "Apr11_#", Value = CoveredApril11 } );
			oFDs.Add( new FieldDataBool() { Name = "May11_#", Value = CoveredMay11 } );
			oFDs.Add( new FieldDataBool() { Name = "Jun11_#", Value = CoveredJune11 } );
			oFDs.Add( new FieldDataBool() { Name = "Jul11_#", Value = CoveredJuly11 } );
			oFDs.Add( new FieldDataBool() { Name = "Aug11_#", Value = CoveredAugust11 } );
			oFDs.Add( new FieldDataBool() { Name = "Sep11_#", Value = CoveredSeptember11 } );
			oFDs.Add( new FieldDataBool() { Name = "Oct11_#", Value = CoveredOctober11 } );
			oFDs.Add( new FieldDataBool() { Name = "Nov11_#", Value = CoveredNovember11 } );
			oFDs.Add( new FieldDataBool() { Name = "Dec11_#", Value = Dec11_ } );

			// Row 12 spans indexes 276 to 293. Its name, SSN, birth date and all-12-months entries
			// follow the pattern of the rows before it.
			oFDs.Add( new FieldDataString() { Name = "Covered_FirstName12_#", Value = Covered_FirstName12_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_MiddleInitial12_#", Value = Covered_MiddleInitial12_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_LastName12_#", Value = Covered_LastName12_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_SSN_TIN12_#", Value = Covered_SSN_TIN12_ } );
			oFDs.Add( new FieldDataDate() { Name = "Covered_DOB12_#", Value = Covered_DOB12_ } );
			oFDs.Add( new FieldDataBool() { Name = "Covered_all_12_months12_#", Value = Covered_all_12_months12_ } );
			// In rows 12 and 13, the month properties are named like their Name strings, Jan12_
			// through Dec12_, rather than CoveredJanuaryN as in rows 1 to 11. Any change to how
			// month flags are read has to handle both naming styles.
			oFDs.Add( new FieldDataBool() { Name = "Jan12_#", Value = Jan12_ } );
			oFDs.Add( new FieldDataBool() { Name = "Feb12_#", Value = Feb12_ } );
			oFDs.Add( new FieldDataBool() { Name = "Mar12_#", Value = Mar12_ } );
			oFDs.Add( new FieldDataBool() { Name = "Apr12_#", Value = Apr12_ } );
			oFDs.Add( new FieldDataBool() { Name = "May12_#", Value = May12_ } );
			oFDs.Add( new FieldDataBool() { Name = "Jun12_#", Value = Jun12_ } );
			oFDs.Add( new FieldDataBool() { Name = "Jul12_#", Value = Jul12_ } );
			oFDs.Add( new FieldDataBool() { Name = "Aug12_#", Value = Aug12_ } );
			oFDs.Add( new FieldDataBool() { Name = "Sep12_#", Value = Sep12_ } );
			oFDs.Add( new FieldDataBool() { Name = "Oct12_#", Value = Oct12_ } );
			oFDs.Add( new FieldDataBool() { Name = "Nov12_#", Value = Nov12_ } );
			oFDs.Add( new FieldDataBool() { Name = "Dec12_#", Value = Dec12_ } );

			// Row 13 is the last covered-person row, at indexes 294 to 311. The list has no slot
			// for a fourteenth person.
			oFDs.Add( new FieldDataString() { Name = "Covered_FirstName13_#", Value = Covered_FirstName13_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_MiddleInitial13_#", Value = Covered_MiddleInitial13_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_LastName13_#", Value = Covered_LastName13_ } );
			oFDs.Add( new FieldDataString() { Name = "Covered_SSN_TIN13_#", Value = Covered_SSN_TIN13_ } );
			oFDs.Add( new FieldDataDate() { Name = "Covered_DOB13_#", Value = Covered_DOB13_ } );
			oFDs.Add( new FieldDataBool() { Name = "Covered_all_12_months13_#", Value = Covered_all_12_months13_ } );
			oFDs.Add( new FieldDataBool() { Name = "Jan13_#", Value = Jan13_ } );
			oFDs.Add( new FieldDataBool() { Name = "Feb13_#", Value = Feb13_ } );
			oFDs.Add( new FieldDataBool() { Name = "Mar13_#", Value = Mar13_ } );
			oFDs.Add( new FieldDataBool() { Name = "Apr13_#", Value = Apr13_ } );
			oFDs.Add( new FieldDataBool() { Name = "May13_#", Value = May13_ } );
			oFDs.Add( new FieldDataBool() { Name = "Jun13_#", Value = Jun13_ } );
			oFDs.Add( new FieldDataBool() { Name = "Jul13_#", Value = Jul13_ } );
			oFDs.Add( new FieldDataBool() { Name = "Aug13_#", Value = Aug13_ } );
			oFDs.Add( new FieldDataBool() { Name = "Sep13_#", Value = Sep13_ } );
			oFDs.Add( new FieldDataBool() { Name = "Oct13_#", Value = Oct13_ } );
			oFDs.Add( new FieldDataBool() { Name = "Nov13_#", Value = Nov13_ } );
			oFDs.Add( new FieldDataBool() { Name = "Dec13_#", Value = Dec13_ } );

			// Closing block, indexes 312 to 318: the void and corrected flags as FieldDataBool,
			// then five combined text values. These combined strings come from their own
			// properties, not from the separate name and address entries above, so both the parts
			// and the combined forms are sent.
			oFDs.Add( new FieldDataBool() { Name = "Void_#", Value = Void_ } );
			oFDs.Add( new FieldDataBool() { Name = "Corrected_#", Value = Corrected_ } );
			// The combined employer line is at index 314 and the employee full name at index 315.
			// Like the rest, they go through as FieldDataString with no joining or trimming here.
			oFDs.Add( new FieldDataString() { Name = "ALE_city_state_country_zip_#", Value = ALE_city_state_country_zip_ } );
			oFDs.Add( new FieldDataString() { Name = "Employee_First_Middle_Last_#", Value = Employee_First_Middle_Last_ } );
			oFDs.Add( new FieldDataString() { Name = "Employee_combined_address_#", Value = Employee_combined_address_ } );
			oFDs.Add( new FieldDataString() { Name = "Employer_combined_address_#", Value = Employer_combined_address_ } );
			oFDs.Add( new FieldDataString() { Name = "Employee_city_state_country_zip_#", Value = Employee_city_state_country_zip_ } );

			// The returned list always holds 319 entries, because every Add runs unconditionally.
			// Any caller that reads entries by position depends on the order above, so new entries
			// placed anywhere but the end shift every later index.
			return oFDs;
		}

	}
}
