/*
 * Defines the field contract for the 2020 annual transmittal summary, as an interface that
 * implementing classes fill with filer identity, contact details, totals and a long run of
 * nullable yes/no flags. Each property carries an import/export column title, a display position
 * and example text, plus DataAnnotations Required, MaxLength or DefaultValue metadata that a
 * DataAnnotations validator can check. The single method, StateFilingList, returns a list of
 * strings that implementers supply. One property, the combined city/state/country/zip line, has
 * only a getter, so code using this interface can read it but not assign it.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;


namespace DorbeVo.Forms2020
{
	/// <summary>
	/// The type-level tags tie this interface to tax year 2020 and form type "1096" and give it
	/// display position 11; the mortgage statement interface uses 32.
	/// </summary>
	[DataInterface]
	[FormYear(2020)]
	[FormType("1096")]
	[ImportExportTitle("1096")]
	[DisplayOrder( 11 )]
	public interface I_1096 :  IId
	{

		/// <summary>
		/// Being a method, it carries none of the field tags below, and nothing here limits what
		/// its list holds, how many entries it has or whether it may be empty.
		/// </summary>
		List<string> StateFilingList();



		/// <summary>
		/// RequiredAttribute on a string rejects null, empty and whitespace-only values, and
		/// MaxLength(40) rejects a 41-character address while accepting one of exactly 40.
		/// </summary>
		[ImportExportColumnName("Filers Address 1")]
		[DisplayOrder( 0 )]
		[ImportExportExampleData("")]
		[Required]
		[MaxLength(40)]
		string FILERS_address_1 { get; set; }


		/// <summary>
		/// The flags are nullable with no Required tag, so null passes validation and a blank can
		/// stay distinct from an explicit false.
		/// </summary>
		[ImportExportColumnName("1099 Oid 96")]
		[DisplayOrder( 0 )]
		[ImportExportExampleData("")]
		bool? _1099_oid_96 { get; set; }


		[ImportExportColumnName("Filers Name1")]
		[DisplayOrder( 1 )]
		[ImportExportExampleData("")]
		[Required]
		[MaxLength(40)]
		string FILERS_name1 { get; set; }


		/// <summary>
		/// With MaxLength alone, null or empty passes and only a value over 50 characters fails.
		/// </summary>
		[ImportExportColumnName("Filers Name2")]
		[DisplayOrder( 2 )]
		[ImportExportExampleData("")]
		[MaxLength(50)]
		string FILERS_name2 { get; set; }


		[ImportExportColumnName("Filers Address2")]
		[DisplayOrder( 3 )]
		[ImportExportExampleData("")]
		[MaxLength(40)]
		string FILERS_address2 { get; set; }


		/// <summary>
		/// The contact name has the shortest text limit in this interface, 27 characters.
		/// </summary>
		[ImportExportColumnName("Employers Contact Person")]
		[DisplayOrder( 4 )]
		[ImportExportExampleData("")]
		[Required]
		[MaxLength(27)]
		string Employers_contact_person { get; set; }


		/// <summary>
		/// MaxLength counts characters, not digits, so punctuation uses up the limit: "(555)
		/// 123-4567" is 14 characters and passes, while adding a five-digit extension would exceed
		/// 15.
		/// </summary>
		[ImportExportColumnName("Telephone Number")]
		[DisplayOrder( 5 )]
		[ImportExportExampleData("")]
		[Required]
		[MaxLength(15)]
		string Telephone_number { get; set; }


		[ImportExportColumnName("Email Address")]
		[DisplayOrder( 6 )]
		[ImportExportExampleData("")]
		[MaxLength(40)]
		string Email_address { get; set; }


		[ImportExportColumnName("Fax Number")]
		[DisplayOrder( 7 )]
		[ImportExportExampleData("")]
		[MaxLength(15)]
		string Fax_number { get; set; }


		/// <summary>
		/// A hyphenated EIN such as "12-3456789" is 10 characters. Unlike the Social Security
		/// number below, this field is optional.
		/// </summary>
		[ImportExportColumnName("Employer Identification Number")]
		[DisplayOrder( 8 )]
		[ImportExportExampleData("")]
		[MaxLength(11)]
		string Employer_Identification_Number { get; set; }


		/// <summary>
		/// A formatted SSN "123-45-6789" is exactly 11 characters, the full limit.
		/// </summary>
		[ImportExportColumnName("Social Security Number")]
		[DisplayOrder( 9 )]
		[ImportExportExampleData("")]
		[Required]
		[MaxLength(11)]
		string Social_security_number { get; set; }


		/// <summary>
		/// The count is held as a string, so MaxLength(15) caps its characters, and no attribute
		/// here checks that it is numeric.
		/// </summary>
		[ImportExportColumnName("Total Number Forms")]
		[DisplayOrder( 10 )]
		[ImportExportExampleData("")]
		[Required]
		[MaxLength(15)]
		string Total_number_forms { get; set; }


		/// <summary>
		/// For a non-string value, Required fails only on null, so 0.00 passes while an unset
		/// amount fails.
		/// </summary>
		[ImportExportColumnName("Federal Tax Withheld")]
		[DisplayOrder( 11 )]
		[ImportExportExampleData("")]
		[Required]
		decimal? Federal_tax_withheld { get; set; }


		[ImportExportColumnName("Total Amount Form 1096")]
		[DisplayOrder( 12 )]
		[ImportExportExampleData("")]
		[Required]
		decimal? Total_amount_Form_1096 { get; set; }


		[ImportExportColumnName("1099Misc Nec")]
		[DisplayOrder( 13 )]
		[ImportExportExampleData("")]
		bool? _1099Misc_NEC { get; set; }


		/// <summary>
		/// Required with no MaxLength, so any non-blank value passes whatever its length.
		/// </summary>
		[ImportExportColumnName("Select Payer")]
		[DisplayOrder( 14 )]
		[ImportExportExampleData("")]
		[Required]
		string Select_Payer { get; set; }


		[ImportExportColumnName("Filers City")]
		[DisplayOrder( 15 )]
		[ImportExportExampleData("")]
		[Required]
		[MaxLength(40)]
		string FILERS_city_ { get; set; }


		[ImportExportColumnName("Filers State")]
		[DisplayOrder( 16 )]
		[ImportExportExampleData("")]
		[MaxLength(23)]
		string FILERS_state_ { get; set; }


		/// <summary>
		/// DefaultValueAttribute is metadata only and does not assign the property. A value longer
		/// than the two characters of "US" fails MaxLength(2).
		/// </summary>
		[ImportExportColumnName("Filers Country")]
		[DisplayOrder( 17 )]
		[ImportExportExampleData("")]
		[DefaultValue("US")]
		[MaxLength(2)]
		string FILERS_country_ { get; set; }


		/// <summary>
		/// A ZIP+4 written "12345-6789" is 10 characters, exactly the limit.
		/// </summary>
		[ImportExportColumnName("Filers Zip")]
		[DisplayOrder( 18 )]
		[ImportExportExampleData("")]
		[MaxLength(10)]
		string FILERS_zip_ { get; set; }


		/// <summary>
		/// The combined line has a getter only, so its value comes from the implementing class.
		/// Required and MaxLength(60) still apply when the object is validated.
		/// </summary>
		[ImportExportColumnName("Filers City State Country Zip")]
		[DisplayOrder( 19 )]
		[ImportExportExampleData("")]
		[Required]
		[MaxLength(60)]
		string FILERS_city_state_country_zip {  get; }


		/// <summary>
		/// From here on, the display positions run from 20 to 52 with one form-type flag per step.
		/// None of these flags is Required, so every one may stay null.
		/// </summary>
		[ImportExportColumnName("W 2G 32")]
		[DisplayOrder( 20 )]
		[ImportExportExampleData("")]
		bool? w_2g_32 { get; set; }


		[ImportExportColumnName("1097 Btc 50")]
		[DisplayOrder( 21 )]
		[ImportExportExampleData("")]
		bool? _1097_btc_50 { get; set; }


		[ImportExportColumnName("1098 81")]
		[DisplayOrder( 22 )]
		[ImportExportExampleData("")]
		bool? _1098_81 { get; set; }


		[ImportExportColumnName("1098 C 78")]
		[DisplayOrder( 23 )]
		[ImportExportExampleData("")]
		bool? _1098_c_78 { get; set; }


		[ImportExportColumnName("1098 E 84")]
		[DisplayOrder( 24 )]
		[ImportExportExampleData("")]
		bool? _1098_e_84 { get; set; }


		[ImportExportColumnName("1098 F 03")]
		[DisplayOrder( 25 )]
		[ImportExportExampleData("")]
		bool? _1098_f_03 { get; set; }


		[ImportExportColumnName("1098 Q 74")]
		[DisplayOrder( 26 )]
		[ImportExportExampleData("")]
		bool? _1098_q_74 { get; set; }


		[ImportExportColumnName("1098 T 83")]
		[DisplayOrder( 27 )]
		[ImportExportExampleData("")]
		bool? _1098_t_83 { get; set; }


		[ImportExportColumnName("1099 A 80")]
		[DisplayOrder( 28 )]
		[ImportExportExampleData("")]
		bool? _1099_a_80 { get; set; }


		[ImportExportColumnName("1099 B 79")]
		[DisplayOrder( 29 )]
		[ImportExportExampleData("")]
		bool? _1099_b_79 { get; set; }


		[ImportExportColumnName("1099 C 85")]
		[DisplayOrder( 30 )]
		[ImportExportExampleData("")]
		bool? _1099_c_85 { get; set; }


		[ImportExportColumnName("1099 Cap 73")]
		[DisplayOrder( 31 )]
		[ImportExportExampleData("")]
		bool? _1099_cap_73 { get; set; }


		[ImportExportColumnName("1099 Div 91")]
		[DisplayOrder( 32 )]
		[ImportExportExampleData("")]
		bool? _1099_div_91 { get; set; }


		[ImportExportColumnName("1099 G 86")]
		[DisplayOrder( 33 )]
		[ImportExportExampleData("")]
		bool? _1099_g_86 { get; set; }


		[ImportExportColumnName("1099 Int 92")]
		[DisplayOrder( 34 )]
		[ImportExportExampleData("")]
		bool? _1099_int_92 { get; set; }


		[ImportExportColumnName("1099 K 10")]
		[DisplayOrder( 35 )]
		[ImportExportExampleData("")]
		bool? _1099_k_10 { get; set; }


		[ImportExportColumnName("1099 Ls 16")]
		[DisplayOrder( 36 )]
		[ImportExportExampleData("")]
		bool? _1099_ls_16 { get; set; }


		[ImportExportColumnName("1099 Ltc 93")]
		[DisplayOrder( 37 )]
		[ImportExportExampleData("")]
		bool? _1099_ltc_93 { get; set; }


		[ImportExportColumnName("1099 Misc 95")]
		[DisplayOrder( 38 )]
		[ImportExportExampleData("")]
		bool? _1099_misc_95 { get; set; }


		[ImportExportColumnName("1099 Nec 71")]
		[DisplayOrder( 39 )]
		[ImportExportExampleData("")]
		bool? _1099_nec_71 { get; set; }


		[ImportExportColumnName("1099 Patr 97")]
		[DisplayOrder( 40 )]
		[ImportExportExampleData("")]
		bool? _1099_patr_97 { get; set; }


		[ImportExportColumnName("1099 Q 31")]
		[DisplayOrder( 41 )]
		[ImportExportExampleData("")]
		bool? _1099_q_31 { get; set; }


		[ImportExportColumnName("1099 Qa 1A")]
		[DisplayOrder( 42 )]
		[ImportExportExampleData("")]
		bool? _1099_qa_1a { get; set; }


		[ImportExportColumnName("1099 R 98")]
		[DisplayOrder( 43 )]
		[ImportExportExampleData("")]
		bool? _1099_r_98 { get; set; }


		[ImportExportColumnName("1099 S 75")]
		[DisplayOrder( 44 )]
		[ImportExportExampleData("")]
		bool? _1099_s_75 { get; set; }


		[ImportExportColumnName("1099 Sa 94")]
		[DisplayOrder( 45 )]
		[ImportExportExampleData("")]
		bool? _1099_sa_94 { get; set; }


		[ImportExportColumnName("1099 Sb 43")]
		[DisplayOrder( 46 )]
		[ImportExportExampleData("")]
		bool? _1099_sb_43 { get; set; }


		[ImportExportColumnName("3921 25")]
		[DisplayOrder( 47 )]
		[ImportExportExampleData("")]
		bool? _3921_25 { get; set; }


		[ImportExportColumnName("3922 26")]
		[DisplayOrder( 48 )]
		[ImportExportExampleData("")]
		bool? _3922_26 { get; set; }


		[ImportExportColumnName("5498 28")]
		[DisplayOrder( 49 )]
		[ImportExportExampleData("")]
		bool? _5498_28 { get; set; }


		[ImportExportColumnName("5498 Esa 72")]
		[DisplayOrder( 50 )]
		[ImportExportExampleData("")]
		bool? _5498_esa_72 { get; set; }


		[ImportExportColumnName("5498 Qa 2A")]
		[DisplayOrder( 51 )]
		[ImportExportExampleData("")]
		bool? _5498_qa_2a { get; set; }


		/// <summary>
		/// Display position 52 is the highest in this interface, so a field added after it would
		/// take 53 to keep the sequence.
		/// </summary>
		[ImportExportColumnName("5498 Sa 27")]
		[DisplayOrder( 52 )]
		[ImportExportExampleData("")]
		bool? _5498_sa_27 { get; set; }



	}
}
