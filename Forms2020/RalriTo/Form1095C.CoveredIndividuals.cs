using System;
using System.Xml.Serialization;
using DorbeVo.Forms2020;
using DorbeVo;

namespace RalriTo.Forms2020
{
    public partial class Form1095C : I_1095_C
    {
		/// <summary>
        /// Zip code - 1095-C Part II - Employee Offer and Coverage.
        /// </summary>
        public string Zip_code_nov_ { get { return _Zip_code_nov_?.Truncate(15 ); } set { _Zip_code_nov_ = value?.Truncate(15 ); } } 
		/// <summary>
        /// Zip code (Dec) - 1095-C Part II - Employee Offer and Coverage.
        /// </summary>
        public string Zip_code_dec_ { get { return _Zip_code_dec_?.Truncate(15 ); } set { _Zip_code_dec_ = value?.Truncate(15 ); } } 
		/// <summary>
        /// Covered individuals (controls whether second part part III is printed) - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public Boolean? Covered_individuals_ { get; set; }
        /// <summary>
        /// First name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_FirstName1_ { get { return _Covered_FirstName1_?.Truncate(40 ); } set { _Covered_FirstName1_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Middle name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_MiddleInitial1_ { get { return _Covered_MiddleInitial1_?.Truncate(1 ); } set { _Covered_MiddleInitial1_ = value?.Truncate(1 ); } } 
		/// <summary>
        /// Last name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_LastName1_ { get { return _Covered_LastName1_?.Truncate(40 ); } set { _Covered_LastName1_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Only required if 1095-C is filed electronically.
        /// </summary>
        public string Covered_SSN_TIN1_ { get { return _Covered_SSN_TIN1_?.Truncate(11 ); } set { _Covered_SSN_TIN1_ = value?.Truncate(11 ); } } 
		/// <summary>
        /// DOB might be necessary if there is no SSN
        /// </summary>
        public DateTime? Covered_DOB1_ { get; set; }
        /// <summary>
        /// Covered All 12 months - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public Boolean? Covered_all_12_months1_ { get; set; }
        /// <summary>
        /// The twelve month flags for covered individual 1 run from here through Dec1_. They are
        /// plain nullable auto-properties with no backing field and no truncation. Setting
        /// Covered_all_12_months1_ does not change them, and setting them does not change it, so
        /// keeping the two consistent is up to the caller. Null is kept apart from false, so an
        /// unanswered month and a month marked "not covered" stay distinguishable until something
        /// maps them to a checkbox.
        /// </summary>
        public Boolean? CoveredJanuary1 { get; set; }
        public Boolean? CoveredFebruary1 { get; set; }
        public Boolean? CoveredMarch1 { get; set; }
        public Boolean? CoveredApril1 { get; set; }
        public Boolean? CoveredMay1 { get; set; }
        public Boolean? CoveredJune1 { get; set; }
        public Boolean? CoveredJuly1 { get; set; }
        public Boolean? CoveredAugust1 { get; set; }
        public Boolean? CoveredSeptember1 { get; set; }
        public Boolean? CoveredOctober1 { get; set; }
        public Boolean? CoveredNovember1 { get; set; }
        /// <summary>
        /// The December flag breaks the naming pattern of the rest of the row. It is Dec1_, not
        /// CoveredDecember1, and it ends in an underscore like the name, SSN and DOB fields. Any
        /// code that builds property names from "Covered" plus a month name plus the row number
        /// will not find December and needs a special case for it.
        /// </summary>
        public Boolean? Dec1_ { get; set; }
        /// <summary>
        /// First name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_FirstName2_ { get { return _Covered_FirstName2_?.Truncate(40 ); } set { _Covered_FirstName2_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Middle name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_MiddleInitial2_ { get { return _Covered_MiddleInitial2_?.Truncate(1 ); } set { _Covered_MiddleInitial2_ = value?.Truncate(1 ); } } 
		/// <summary>
        /// Last name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_LastName2_ { get { return _Covered_LastName2_?.Truncate(40 ); } set { _Covered_LastName2_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Only required if 1095-C is filed electronically.
        /// </summary>
        public string Covered_SSN_TIN2_ { get { return _Covered_SSN_TIN2_?.Truncate(11 ); } set { _Covered_SSN_TIN2_ = value?.Truncate(11 ); } } 
		/// <summary>
        /// DOB might be necessary if there is no SSN
        /// </summary>
        public DateTime? Covered_DOB2_ { get; set; }
        /// <summary>
        /// Covered All 12 months - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public Boolean? Covered_all_12_months2_ { get; set; }
        /// <summary>
        /// Month flags for covered individual 2. The layout is the same as row 1; only the trailing
        /// number differs. That number has to match the suffix on Covered_FirstName2_,
        /// Covered_SSN_TIN2_ and Covered_DOB2_, or months will print against the wrong person.
        /// </summary>
        public Boolean? CoveredJanuary2 { get; set; }
        public Boolean? CoveredFebruary2 { get; set; }
        public Boolean? CoveredMarch2 { get; set; }
        public Boolean? CoveredApril2 { get; set; }
        public Boolean? CoveredMay2 { get; set; }
        public Boolean? CoveredJune2 { get; set; }
        public Boolean? CoveredJuly2 { get; set; }
        public Boolean? CoveredAugust2 { get; set; }
        public Boolean? CoveredSeptember2 { get; set; }
        public Boolean? CoveredOctober2 { get; set; }
        public Boolean? CoveredNovember2 { get; set; }
        /// <summary>
        /// December for row 2 uses the short Dec2_ name instead of CoveredDecember2, the same
        /// exception as Dec1_.
        /// </summary>
        public Boolean? Dec2_ { get; set; }
        /// <summary>
        /// First name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_FirstName3_ { get { return _Covered_FirstName3_?.Truncate(40 ); } set { _Covered_FirstName3_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Middle name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_MiddleInitial3_ { get { return _Covered_MiddleInitial3_?.Truncate(1 ); } set { _Covered_MiddleInitial3_ = value?.Truncate(1 ); } } 
		/// <summary>
        /// Last name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_LastName3_ { get { return _Covered_LastName3_?.Truncate(40 ); } set { _Covered_LastName3_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Only required if 1095-C is filed electronically.
        /// </summary>
        public string Covered_SSN_TIN3_ { get { return _Covered_SSN_TIN3_?.Truncate(11 ); } set { _Covered_SSN_TIN3_ = value?.Truncate(11 ); } } 
		/// <summary>
        /// DOB might be necessary if there is no SSN
        /// </summary>
        public DateTime? Covered_DOB3_ { get; set; }
        /// <summary>
        /// Covered All 12 months - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public Boolean? Covered_all_12_months3_ { get; set; }
        /// <summary>
        /// Month flags for covered individual 3. As in the other rows, these are not derived from
        /// Covered_all_12_months3_ and do not update it.
        /// </summary>
        public Boolean? CoveredJanuary3 { get; set; }
        public Boolean? CoveredFebruary3 { get; set; }
        public Boolean? CoveredMarch3 { get; set; }
        public Boolean? CoveredApril3 { get; set; }
        public Boolean? CoveredMay3 { get; set; }
        public Boolean? CoveredJune3 { get; set; }
        public Boolean? CoveredJuly3 { get; set; }
        public Boolean? CoveredAugust3 { get; set; }
        public Boolean? CoveredSeptember3 { get; set; }
        public Boolean? CoveredOctober3 { get; set; }
        public Boolean? CoveredNovember3 { get; set; }
        /// <summary>
        /// Dec3_ is row 3's December flag and follows the short naming exception rather than the
        /// CoveredMonthN pattern.
        /// </summary>
        public Boolean? Dec3_ { get; set; }
        /// <summary>
        /// First name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_FirstName4_ { get { return _Covered_FirstName4_?.Truncate(40 ); } set { _Covered_FirstName4_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Middle name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_MiddleInitial4_ { get { return _Covered_MiddleInitial4_?.Truncate(1 ); } set { _Covered_MiddleInitial4_ = value?.Truncate(1 ); } } 
		/// <summary>
        /// Last name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_LastName4_ { get { return _Covered_LastName4_?.Truncate(40 ); } set { _Covered_LastName4_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Only required if 1095-C is filed electronically.
        /// </summary>
        public string Covered_SSN_TIN4_ { get { return _Covered_SSN_TIN4_?.Truncate(11 ); } set { _Covered_SSN_TIN4_ = value?.Truncate(11 ); } } 
		/// <summary>
        /// DOB might be necessary if there is no SSN
        /// </summary>
        public DateTime? Covered_DOB4_ { get; set; }
        /// <summary>
        /// Covered All 12 months - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public Boolean? Covered_all_12_months4_ { get; set; }
        /// <summary>
        /// Month flags for covered individual 4. They are nullable, so a row that is never filled
        /// in leaves all twelve as null rather than false.
        /// </summary>
        public Boolean? CoveredJanuary4 { get; set; }
        public Boolean? CoveredFebruary4 { get; set; }
        public Boolean? CoveredMarch4 { get; set; }
        public Boolean? CoveredApril4 { get; set; }
        public Boolean? CoveredMay4 { get; set; }
        public Boolean? CoveredJune4 { get; set; }
        public Boolean? CoveredJuly4 { get; set; }
        public Boolean? CoveredAugust4 { get; set; }
        public Boolean? CoveredSeptember4 { get; set; }
        public Boolean? CoveredOctober4 { get; set; }
        public Boolean? CoveredNovember4 { get; set; }
        /// <summary>
        /// Dec4_ is row 4's December flag, with the same naming exception as the other rows.
        /// </summary>
        public Boolean? Dec4_ { get; set; }
        /// <summary>
        /// First name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_FirstName5_ { get { return _Covered_FirstName5_?.Truncate(40 ); } set { _Covered_FirstName5_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Middle name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_MiddleInitial5_ { get { return _Covered_MiddleInitial5_?.Truncate(1 ); } set { _Covered_MiddleInitial5_ = value?.Truncate(1 ); } } 
		/// <summary>
        /// Last name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_LastName5_ { get { return _Covered_LastName5_?.Truncate(40 ); } set { _Covered_LastName5_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Only required if 1095-C is filed electronically.
        /// </summary>
        public string Covered_SSN_TIN5_ { get { return _Covered_SSN_TIN5_?.Truncate(11 ); } set { _Covered_SSN_TIN5_ = value?.Truncate(11 ); } } 
		/// <summary>
        /// DOB might be necessary if there is no SSN
        /// </summary>
        public DateTime? Covered_DOB5_ { get; set; }
        /// <summary>
        /// Covered All 12 months - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public Boolean? Covered_all_12_months5_ { get; set; }
        /// <summary>
        /// Month flags for covered individual 5. Each row's months are independent properties.
        /// Copying or clearing a person means touching all twelve of them plus the all-12-months
        /// flag.
        /// </summary>
        public Boolean? CoveredJanuary5 { get; set; }
        public Boolean? CoveredFebruary5 { get; set; }
        public Boolean? CoveredMarch5 { get; set; }
        public Boolean? CoveredApril5 { get; set; }
        public Boolean? CoveredMay5 { get; set; }
        public Boolean? CoveredJune5 { get; set; }
        public Boolean? CoveredJuly5 { get; set; }
        public Boolean? CoveredAugust5 { get; set; }
        public Boolean? CoveredSeptember5 { get; set; }
        public Boolean? CoveredOctober5 { get; set; }
        public Boolean? CoveredNovember5 { get; set; }
        /// <summary>
        /// Dec5_ is row 5's December flag. It is easy to miss when clearing or copying the row,
        /// because the name does not start with "Covered".
        /// </summary>
        public Boolean? Dec5_ { get; set; }
        /// <summary>
        /// First name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_FirstName6_ { get { return _Covered_FirstName6_?.Truncate(40 ); } set { _Covered_FirstName6_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Middle name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_MiddleInitial6_ { get { return _Covered_MiddleInitial6_?.Truncate(1 ); } set { _Covered_MiddleInitial6_ = value?.Truncate(1 ); } } 
		/// <summary>
        /// Last name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_LastName6_ { get { return _Covered_LastName6_?.Truncate(40 ); } set { _Covered_LastName6_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Only required if 1095-C is filed electronically.
        /// </summary>
        public string Covered_SSN_TIN6_ { get { return _Covered_SSN_TIN6_?.Truncate(11 ); } set { _Covered_SSN_TIN6_ = value?.Truncate(11 ); } } 
		/// <summary>
        /// DOB might be necessary if there is no SSN
        /// </summary>
        public DateTime? Covered_DOB6_ { get; set; }
        /// <summary>
        /// Covered All 12 months - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public Boolean? Covered_all_12_months6_ { get; set; }
        /// <summary>
        /// Month flags for covered individual 6. The suffix 6 ties them to the name, SSN and DOB
        /// fields declared just above.
        /// </summary>
        public Boolean? CoveredJanuary6 { get; set; }
        public Boolean? CoveredFebruary6 { get; set; }
        public Boolean? CoveredMarch6 { get; set; }
        public Boolean? CoveredApril6 { get; set; }
        public Boolean? CoveredMay6 { get; set; }
        public Boolean? CoveredJune6 { get; set; }
        public Boolean? CoveredJuly6 { get; set; }
        public Boolean? CoveredAugust6 { get; set; }
        public Boolean? CoveredSeptember6 { get; set; }
        public Boolean? CoveredOctober6 { get; set; }
        public Boolean? CoveredNovember6 { get; set; }
        /// <summary>
        /// Dec6_ is row 6's December flag, with the short name and trailing underscore.
        /// </summary>
        public Boolean? Dec6_ { get; set; }
        /// <summary>
        /// First name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_FirstName7_ { get { return _Covered_FirstName7_?.Truncate(40 ); } set { _Covered_FirstName7_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Middle name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_MiddleInitial7_ { get { return _Covered_MiddleInitial7_?.Truncate(1 ); } set { _Covered_MiddleInitial7_ = value?.Truncate(1 ); } } 
		/// <summary>
        /// Last name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_LastName7_ { get { return _Covered_LastName7_?.Truncate(40 ); } set { _Covered_LastName7_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Only required if 1095-C is filed electronically.
        /// </summary>
        public string Covered_SSN_TIN7_ { get { return _Covered_SSN_TIN7_?.Truncate(11 ); } set { _Covered_SSN_TIN7_ = value?.Truncate(11 ); } } 
		/// <summary>
        /// DOB might be necessary if there is no SSN
        /// </summary>
        public DateTime? Covered_DOB7_ { get; set; }
        /// <summary>
        /// Covered All 12 months - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public Boolean? Covered_all_12_months7_ { get; set; }
        /// <summary>
        /// Month flags for covered individual 7. These carry no length limit or validation, unlike
        /// the text fields of the same row, which are truncated on both get and set.
        /// </summary>
        public Boolean? CoveredJanuary7 { get; set; }
        public Boolean? CoveredFebruary7 { get; set; }
        public Boolean? CoveredMarch7 { get; set; }
        public Boolean? CoveredApril7 { get; set; }
        public Boolean? CoveredMay7 { get; set; }
        public Boolean? CoveredJune7 { get; set; }
        public Boolean? CoveredJuly7 { get; set; }
        public Boolean? CoveredAugust7 { get; set; }
        public Boolean? CoveredSeptember7 { get; set; }
        public Boolean? CoveredOctober7 { get; set; }
        public Boolean? CoveredNovember7 { get; set; }
        /// <summary>
        /// Dec7_ is row 7's December flag and follows the same exception to the naming pattern.
        /// </summary>
        public Boolean? Dec7_ { get; set; }
        /// <summary>
        /// First name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_FirstName8_ { get { return _Covered_FirstName8_?.Truncate(40 ); } set { _Covered_FirstName8_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Middle name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_MiddleInitial8_ { get { return _Covered_MiddleInitial8_?.Truncate(1 ); } set { _Covered_MiddleInitial8_ = value?.Truncate(1 ); } } 
		/// <summary>
        /// Last name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_LastName8_ { get { return _Covered_LastName8_?.Truncate(40 ); } set { _Covered_LastName8_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Only required if 1095-C is filed electronically.
        /// </summary>
        public string Covered_SSN_TIN8_ { get { return _Covered_SSN_TIN8_?.Truncate(11 ); } set { _Covered_SSN_TIN8_ = value?.Truncate(11 ); } } 
		/// <summary>
        /// DOB might be necessary if there is no SSN
        /// </summary>
        public DateTime? Covered_DOB8_ { get; set; }
        /// <summary>
        /// Covered All 12 months - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public Boolean? Covered_all_12_months8_ { get; set; }
        /// <summary>
        /// Month flags for covered individual 8. As with every row, the all-12-months flag and
        /// these twelve can disagree, because nothing here reconciles them.
        /// </summary>
        public Boolean? CoveredJanuary8 { get; set; }
        public Boolean? CoveredFebruary8 { get; set; }
        public Boolean? CoveredMarch8 { get; set; }
        public Boolean? CoveredApril8 { get; set; }
        public Boolean? CoveredMay8 { get; set; }
        public Boolean? CoveredJune8 { get; set; }
        public Boolean? CoveredJuly8 { get; set; }
        public Boolean? CoveredAugust8 { get; set; }
        public Boolean? CoveredSeptember8 { get; set; }
        public Boolean? CoveredOctober8 { get; set; }
        public Boolean? CoveredNovember8 { get; set; }
        /// <summary>
        /// Dec8_ is row 8's December flag, named like the other rows' December flags rather than
        /// like its own January through November.
        /// </summary>
        public Boolean? Dec8_ { get; set; }
        /// <summary>
        /// First name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_FirstName9_ { get { return _Covered_FirstName9_?.Truncate(40 ); } set { _Covered_FirstName9_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Middle name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_MiddleInitial9_ { get { return _Covered_MiddleInitial9_?.Truncate(1 ); } set { _Covered_MiddleInitial9_ = value?.Truncate(1 ); } } 
		/// <summary>
        /// Last name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_LastName9_ { get { return _Covered_LastName9_?.Truncate(40 ); } set { _Covered_LastName9_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Only required if 1095-C is filed electronically.
        /// </summary>
        public string Covered_SSN_TIN9_ { get { return _Covered_SSN_TIN9_?.Truncate(11 ); } set { _Covered_SSN_TIN9_ = value?.Truncate(11 ); } } 
		/// <summary>
        /// DOB might be necessary if there is no SSN
        /// </summary>
        public DateTime? Covered_DOB9_ { get; set; }
        /// <summary>
        /// Covered All 12 months - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public Boolean? Covered_all_12_months9_ { get; set; }
        /// <summary>
        /// Month flags for covered individual 9. The same three-state meaning applies: true, false,
        /// or null for not set.
        /// </summary>
        public Boolean? CoveredJanuary9 { get; set; }
        public Boolean? CoveredFebruary9 { get; set; }
        public Boolean? CoveredMarch9 { get; set; }
        public Boolean? CoveredApril9 { get; set; }
        public Boolean? CoveredMay9 { get; set; }
        public Boolean? CoveredJune9 { get; set; }
        public Boolean? CoveredJuly9 { get; set; }
        public Boolean? CoveredAugust9 { get; set; }
        public Boolean? CoveredSeptember9 { get; set; }
        public Boolean? CoveredOctober9 { get; set; }
        public Boolean? CoveredNovember9 { get; set; }
        /// <summary>
        /// Dec9_ is row 9's December flag, again outside the CoveredMonthN naming.
        /// </summary>
        public Boolean? Dec9_ { get; set; }
        /// <summary>
        /// First name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_FirstName10_ { get { return _Covered_FirstName10_?.Truncate(40 ); } set { _Covered_FirstName10_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Middle name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_MiddleInitial10_ { get { return _Covered_MiddleInitial10_?.Truncate(1 ); } set { _Covered_MiddleInitial10_ = value?.Truncate(1 ); } } 
		/// <summary>
        /// Last name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_LastName10_ { get { return _Covered_LastName10_?.Truncate(40 ); } set { _Covered_LastName10_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Only required if 1095-C is filed electronically.
        /// </summary>
        public string Covered_SSN_TIN10_ { get { return _Covered_SSN_TIN10_?.Truncate(11 ); } set { _Covered_SSN_TIN10_ = value?.Truncate(11 ); } } 
		/// <summary>
        /// DOB might be necessary if there is no SSN
        /// </summary>
        public DateTime? Covered_DOB10_ { get; set; }
        /// <summary>
        /// Covered All 12 months - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public Boolean? Covered_all_12_months10_ { get; set; }
        /// <summary>
        /// Month flags for covered individual 10. The suffix is two digits from here on. Code that
        /// takes the row number from the last character of a name will read this row as row 0 and
        /// row 11 as row 1.
        /// </summary>
        public Boolean? CoveredJanuary10 { get; set; }
        public Boolean? CoveredFebruary10 { get; set; }
        public Boolean? CoveredMarch10 { get; set; }
        public Boolean? CoveredApril10 { get; set; }
        public Boolean? CoveredMay10 { get; set; }
        public Boolean? CoveredJune10 { get; set; }
        public Boolean? CoveredJuly10 { get; set; }
        public Boolean? CoveredAugust10 { get; set; }
        public Boolean? CoveredSeptember10 { get; set; }
        public Boolean? CoveredOctober10 { get; set; }
        public Boolean? CoveredNovember10 { get; set; }
        /// <summary>
        /// Dec10_ is row 10's December flag. Like Dec1_, it would clash with Dec1 only if the
        /// trailing underscore were stripped, since the two-digit suffix makes Dec10_ and Dec1_
        /// differ in more than the last character.
        /// </summary>
        public Boolean? Dec10_ { get; set; }
        /// <summary>
        /// First name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_FirstName11_ { get { return _Covered_FirstName11_?.Truncate(40 ); } set { _Covered_FirstName11_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Middle name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_MiddleInitial11_ { get { return _Covered_MiddleInitial11_?.Truncate(1 ); } set { _Covered_MiddleInitial11_ = value?.Truncate(1 ); } } 
		/// <summary>
        /// Last name - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public string Covered_LastName11_ { get { return _Covered_LastName11_?.Truncate(40 ); } set { _Covered_LastName11_ = value?.Truncate(40 ); } } 
		/// <summary>
        /// Only required if 1095-C is filed electronically.
        /// </summary>
        public string Covered_SSN_TIN11_ { get { return _Covered_SSN_TIN11_?.Truncate(11 ); } set { _Covered_SSN_TIN11_ = value?.Truncate(11 ); } } 
		/// <summary>
        /// DOB might be necessary if there is no SSN
        /// </summary>
        public DateTime? Covered_DOB11_ { get; set; }
        /// <summary>
        /// Covered All 12 months - 1095-C Part III - Covered Individuals (Cont.)
        /// </summary>
        public Boolean? Covered_all_12_months11_ { get; set; }
        /// <summary>
        /// Month flags for covered individual 11, the last row this class holds. There is no
        /// twelfth set of covered-individual fields, so any code that loops over rows must stop at
        /// 11.
        /// </summary>
        public Boolean? CoveredJanuary11 { get; set; }
        public Boolean? CoveredFebruary11 { get; set; }
        public Boolean? CoveredMarch11 { get; set; }
        public Boolean? CoveredApril11 { get; set; }
        public Boolean? CoveredMay11 { get; set; }
        public Boolean? CoveredJune11 { get; set; }
        public Boolean? CoveredJuly11 { get; set; }
        public Boolean? CoveredAugust11 { get; set; }
        public Boolean? CoveredSeptember11 { get; set; }
        public Boolean? CoveredOctober11 { get; set; }
        public Boolean? CoveredNovember11 { get; set; }
        /// <summary>
        /// Dec11_ is the final December flag and the last property in this part of the class. It
        /// follows the same short naming as the other rows' December flags.
        /// </summary>
        public Boolean? Dec11_ { get; set; }
        /// <summary>
        /// The interface names the January to November flags of rows 1 to 11 JanN_ to NovN_; they
        /// read and write the CoveredMonthN properties above.
        /// </summary>
        public Boolean? Jan1_ { get => CoveredJanuary1; set => CoveredJanuary1 = value; }
        public Boolean? Feb1_ { get => CoveredFebruary1; set => CoveredFebruary1 = value; }
        public Boolean? Mar1_ { get => CoveredMarch1; set => CoveredMarch1 = value; }
        public Boolean? Apr1_ { get => CoveredApril1; set => CoveredApril1 = value; }
        public Boolean? May1_ { get => CoveredMay1; set => CoveredMay1 = value; }
        public Boolean? Jun1_ { get => CoveredJune1; set => CoveredJune1 = value; }
        public Boolean? Jul1_ { get => CoveredJuly1; set => CoveredJuly1 = value; }
        public Boolean? Aug1_ { get => CoveredAugust1; set => CoveredAugust1 = value; }
        public Boolean? Sep1_ { get => CoveredSeptember1; set => CoveredSeptember1 = value; }
        public Boolean? Oct1_ { get => CoveredOctober1; set => CoveredOctober1 = value; }
        public Boolean? Nov1_ { get => CoveredNovember1; set => CoveredNovember1 = value; }
        public Boolean? Jan2_ { get => CoveredJanuary2; set => CoveredJanuary2 = value; }
        public Boolean? Feb2_ { get => CoveredFebruary2; set => CoveredFebruary2 = value; }
        public Boolean? Mar2_ { get => CoveredMarch2; set => CoveredMarch2 = value; }
        public Boolean? Apr2_ { get => CoveredApril2; set => CoveredApril2 = value; }
        public Boolean? May2_ { get => CoveredMay2; set => CoveredMay2 = value; }
        public Boolean? Jun2_ { get => CoveredJune2; set => CoveredJune2 = value; }
        public Boolean? Jul2_ { get => CoveredJuly2; set => CoveredJuly2 = value; }
        public Boolean? Aug2_ { get => CoveredAugust2; set => CoveredAugust2 = value; }
        public Boolean? Sep2_ { get => CoveredSeptember2; set => CoveredSeptember2 = value; }
        public Boolean? Oct2_ { get => CoveredOctober2; set => CoveredOctober2 = value; }
        public Boolean? Nov2_ { get => CoveredNovember2; set => CoveredNovember2 = value; }
        public Boolean? Jan3_ { get => CoveredJanuary3; set => CoveredJanuary3 = value; }
        public Boolean? Feb3_ { get => CoveredFebruary3; set => CoveredFebruary3 = value; }
        public Boolean? Mar3_ { get => CoveredMarch3; set => CoveredMarch3 = value; }
        public Boolean? Apr3_ { get => CoveredApril3; set => CoveredApril3 = value; }
        public Boolean? May3_ { get => CoveredMay3; set => CoveredMay3 = value; }
        public Boolean? Jun3_ { get => CoveredJune3; set => CoveredJune3 = value; }
        public Boolean? Jul3_ { get => CoveredJuly3; set => CoveredJuly3 = value; }
        public Boolean? Aug3_ { get => CoveredAugust3; set => CoveredAugust3 = value; }
        public Boolean? Sep3_ { get => CoveredSeptember3; set => CoveredSeptember3 = value; }
        public Boolean? Oct3_ { get => CoveredOctober3; set => CoveredOctober3 = value; }
        public Boolean? Nov3_ { get => CoveredNovember3; set => CoveredNovember3 = value; }
        public Boolean? Jan4_ { get => CoveredJanuary4; set => CoveredJanuary4 = value; }
        public Boolean? Feb4_ { get => CoveredFebruary4; set => CoveredFebruary4 = value; }
        public Boolean? Mar4_ { get => CoveredMarch4; set => CoveredMarch4 = value; }
        public Boolean? Apr4_ { get => CoveredApril4; set => CoveredApril4 = value; }
        public Boolean? May4_ { get => CoveredMay4; set => CoveredMay4 = value; }
        public Boolean? Jun4_ { get => CoveredJune4; set => CoveredJune4 = value; }
        public Boolean? Jul4_ { get => CoveredJuly4; set => CoveredJuly4 = value; }
        public Boolean? Aug4_ { get => CoveredAugust4; set => CoveredAugust4 = value; }
        public Boolean? Sep4_ { get => CoveredSeptember4; set => CoveredSeptember4 = value; }
        public Boolean? Oct4_ { get => CoveredOctober4; set => CoveredOctober4 = value; }
        public Boolean? Nov4_ { get => CoveredNovember4; set => CoveredNovember4 = value; }
        public Boolean? Jan5_ { get => CoveredJanuary5; set => CoveredJanuary5 = value; }
        public Boolean? Feb5_ { get => CoveredFebruary5; set => CoveredFebruary5 = value; }
        public Boolean? Mar5_ { get => CoveredMarch5; set => CoveredMarch5 = value; }
        public Boolean? Apr5_ { get => CoveredApril5; set => CoveredApril5 = value; }
        public Boolean? May5_ { get => CoveredMay5; set => CoveredMay5 = value; }
        public Boolean? Jun5_ { get => CoveredJune5; set => CoveredJune5 = value; }
        public Boolean? Jul5_ { get => CoveredJuly5; set => CoveredJuly5 = value; }
        public Boolean? Aug5_ { get => CoveredAugust5; set => CoveredAugust5 = value; }
        public Boolean? Sep5_ { get => CoveredSeptember5; set => CoveredSeptember5 = value; }
        public Boolean? Oct5_ { get => CoveredOctober5; set => CoveredOctober5 = value; }
        public Boolean? Nov5_ { get => CoveredNovember5; set => CoveredNovember5 = value; }
        public Boolean? Jan6_ { get => CoveredJanuary6; set => CoveredJanuary6 = value; }
        public Boolean? Feb6_ { get => CoveredFebruary6; set => CoveredFebruary6 = value; }
        public Boolean? Mar6_ { get => CoveredMarch6; set => CoveredMarch6 = value; }
        public Boolean? Apr6_ { get => CoveredApril6; set => CoveredApril6 = value; }
        public Boolean? May6_ { get => CoveredMay6; set => CoveredMay6 = value; }
        public Boolean? Jun6_ { get => CoveredJune6; set => CoveredJune6 = value; }
        public Boolean? Jul6_ { get => CoveredJuly6; set => CoveredJuly6 = value; }
        public Boolean? Aug6_ { get => CoveredAugust6; set => CoveredAugust6 = value; }
        public Boolean? Sep6_ { get => CoveredSeptember6; set => CoveredSeptember6 = value; }
        public Boolean? Oct6_ { get => CoveredOctober6; set => CoveredOctober6 = value; }
        public Boolean? Nov6_ { get => CoveredNovember6; set => CoveredNovember6 = value; }
        public Boolean? Jan7_ { get => CoveredJanuary7; set => CoveredJanuary7 = value; }
        public Boolean? Feb7_ { get => CoveredFebruary7; set => CoveredFebruary7 = value; }
        public Boolean? Mar7_ { get => CoveredMarch7; set => CoveredMarch7 = value; }
        public Boolean? Apr7_ { get => CoveredApril7; set => CoveredApril7 = value; }
        public Boolean? May7_ { get => CoveredMay7; set => CoveredMay7 = value; }
        public Boolean? Jun7_ { get => CoveredJune7; set => CoveredJune7 = value; }
        public Boolean? Jul7_ { get => CoveredJuly7; set => CoveredJuly7 = value; }
        public Boolean? Aug7_ { get => CoveredAugust7; set => CoveredAugust7 = value; }
        public Boolean? Sep7_ { get => CoveredSeptember7; set => CoveredSeptember7 = value; }
        public Boolean? Oct7_ { get => CoveredOctober7; set => CoveredOctober7 = value; }
        public Boolean? Nov7_ { get => CoveredNovember7; set => CoveredNovember7 = value; }
        public Boolean? Jan8_ { get => CoveredJanuary8; set => CoveredJanuary8 = value; }
        public Boolean? Feb8_ { get => CoveredFebruary8; set => CoveredFebruary8 = value; }
        public Boolean? Mar8_ { get => CoveredMarch8; set => CoveredMarch8 = value; }
        public Boolean? Apr8_ { get => CoveredApril8; set => CoveredApril8 = value; }
        public Boolean? May8_ { get => CoveredMay8; set => CoveredMay8 = value; }
        public Boolean? Jun8_ { get => CoveredJune8; set => CoveredJune8 = value; }
        public Boolean? Jul8_ { get => CoveredJuly8; set => CoveredJuly8 = value; }
        public Boolean? Aug8_ { get => CoveredAugust8; set => CoveredAugust8 = value; }
        public Boolean? Sep8_ { get => CoveredSeptember8; set => CoveredSeptember8 = value; }
        public Boolean? Oct8_ { get => CoveredOctober8; set => CoveredOctober8 = value; }
        public Boolean? Nov8_ { get => CoveredNovember8; set => CoveredNovember8 = value; }
        public Boolean? Jan9_ { get => CoveredJanuary9; set => CoveredJanuary9 = value; }
        public Boolean? Feb9_ { get => CoveredFebruary9; set => CoveredFebruary9 = value; }
        public Boolean? Mar9_ { get => CoveredMarch9; set => CoveredMarch9 = value; }
        public Boolean? Apr9_ { get => CoveredApril9; set => CoveredApril9 = value; }
        public Boolean? May9_ { get => CoveredMay9; set => CoveredMay9 = value; }
        public Boolean? Jun9_ { get => CoveredJune9; set => CoveredJune9 = value; }
        public Boolean? Jul9_ { get => CoveredJuly9; set => CoveredJuly9 = value; }
        public Boolean? Aug9_ { get => CoveredAugust9; set => CoveredAugust9 = value; }
        public Boolean? Sep9_ { get => CoveredSeptember9; set => CoveredSeptember9 = value; }
        public Boolean? Oct9_ { get => CoveredOctober9; set => CoveredOctober9 = value; }
        public Boolean? Nov9_ { get => CoveredNovember9; set => CoveredNovember9 = value; }
        public Boolean? Jan10_ { get => CoveredJanuary10; set => CoveredJanuary10 = value; }
        public Boolean? Feb10_ { get => CoveredFebruary10; set => CoveredFebruary10 = value; }
        public Boolean? Mar10_ { get => CoveredMarch10; set => CoveredMarch10 = value; }
        public Boolean? Apr10_ { get => CoveredApril10; set => CoveredApril10 = value; }
        public Boolean? May10_ { get => CoveredMay10; set => CoveredMay10 = value; }
        public Boolean? Jun10_ { get => CoveredJune10; set => CoveredJune10 = value; }
        public Boolean? Jul10_ { get => CoveredJuly10; set => CoveredJuly10 = value; }
        public Boolean? Aug10_ { get => CoveredAugust10; set => CoveredAugust10 = value; }
        public Boolean? Sep10_ { get => CoveredSeptember10; set => CoveredSeptember10 = value; }
        public Boolean? Oct10_ { get => CoveredOctober10; set => CoveredOctober10 = value; }
        public Boolean? Nov10_ { get => CoveredNovember10; set => CoveredNovember10 = value; }
        public Boolean? Jan11_ { get => CoveredJanuary11; set => CoveredJanuary11 = value; }
        public Boolean? Feb11_ { get => CoveredFebruary11; set => CoveredFebruary11 = value; }
        public Boolean? Mar11_ { get => CoveredMarch11; set => CoveredMarch11 = value; }
        public Boolean? Apr11_ { get => CoveredApril11; set => CoveredApril11 = value; }
        public Boolean? May11_ { get => CoveredMay11; set => CoveredMay11 = value; }
        public Boolean? Jun11_ { get => CoveredJune11; set => CoveredJune11 = value; }
        public Boolean? Jul11_ { get => CoveredJuly11; set => CoveredJuly11 = value; }
        public Boolean? Aug11_ { get => CoveredAugust11; set => CoveredAugust11 = value; }
        public Boolean? Sep11_ { get => CoveredSeptember11; set => CoveredSeptember11 = value; }
        public Boolean? Oct11_ { get => CoveredOctober11; set => CoveredOctober11 = value; }
        public Boolean? Nov11_ { get => CoveredNovember11; set => CoveredNovember11 = value; }
    }
} // Close namespace
