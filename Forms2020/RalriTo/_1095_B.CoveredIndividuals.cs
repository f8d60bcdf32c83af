/*
 * Holds the covered-individual rows 6 through 16 of the _1095_B form object, plus the first name
 * and middle initial of row 17, as public properties. A full row has a first name, middle initial,
 * last name, SSN_TIN, date of birth, an all-12-months flag and twelve month flags. The string
 * properties keep their text in backing fields and pass every read and every write through the
 * Truncate extension with a fixed limit per field kind: 20 for names, 1 for the middle initial and
 * 11 for SSN_TIN. A null value skips that call through the ?. operator. The date and flag
 * properties are plain nullable auto-properties with no checks, and no property here reads or
 * changes another, so the parts of a row can be set in any order.
 */
using DorbeVo;
using DorbeVo.Forms2020;
using static DorbeVo.InterfaceExtensions;
namespace RalriTo.Forms2020
{
	public partial class _1095_B : I_1095_B
	{
		#region Covered_FirstName6_
		/// <summary>
		/// The row-6 first name goes through Truncate with limit 20 in both accessors, and a null
		/// value skips the call through ?. and stays null.
		/// </summary>
		public string Covered_FirstName6_
		{
			get
			{
				// The limit is applied again on read, so a value placed in _Covered_FirstName6_
				// without going through this setter is still returned through the same 20 limit.
				return _Covered_FirstName6_?.Truncate(20);
			}

			set
			{
				// A write keeps only what Truncate(20) returns for the input. For example, a
				// 30-character name reaches Truncate(20), and its result is what the backing field
				// holds.
				_Covered_FirstName6_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_MiddleInitial6_
		/// <summary>
		/// The middle initial uses a limit of 1, the tightest of any field in a row, with the same
		/// Truncate call on both get and set.
		/// </summary>
		public string Covered_MiddleInitial6_
		{
			get
			{
				return _Covered_MiddleInitial6_?.Truncate(1);
			}

			set
			{
				// An empty string is not null, so the ?. check does not skip it, and Truncate(1)
				// receives it like any other text.
				_Covered_MiddleInitial6_ = value?.Truncate(1);
			}
		}
		#endregion
		#region Covered_LastName6_
		/// <summary>
		/// Row 6's last name uses the same 20 limit as its first name, and every row here keeps
		/// those two limits equal.
		/// </summary>
		public string Covered_LastName6_
		{
			get
			{
				return _Covered_LastName6_?.Truncate(20);
			}

			set
			{
				_Covered_LastName6_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_SSN_TIN6_
		/// <summary>
		/// SSN_TIN is kept as a string with limit 11, so leading zeros survive, and neither
		/// accessor checks for digits or any format.
		/// </summary>
		public string Covered_SSN_TIN6_
		{
			get
			{
				return _Covered_SSN_TIN6_?.Truncate(11);
			}

			set
			{
				_Covered_SSN_TIN6_ = value?.Truncate(11);
			}
		}
		#endregion
		#region Covered_DOB6_
		/// <summary>
		/// Date of birth has no limit or validation. It is null on a new object and whenever no
		/// date is set, and any time-of-day part is kept unchanged.
		/// </summary>
		public System.DateTime? Covered_DOB6_ { get; set; }
		#endregion
		#region Covered_all_12_months6_
		/// <summary>
		/// The all-12-months flag has three states (null, true, false) and starts as null. Setting
		/// it does not change Jan6_ through Dec6_, and setting those does not change it.
		/// </summary>
		public System.Boolean? Covered_all_12_months6_ { get; set; }
		#endregion
		#region Jan6_
		/// <summary>
		/// The twelve month flags of a row are separate nullable auto-properties, each starting as
		/// null rather than false, so an unanswered month can be told apart from a false one.
		/// </summary>
		public System.Boolean? Jan6_ { get; set; }
		#endregion
		#region Feb6_
		public System.Boolean? Feb6_ { get; set; }
		#endregion
		#region Mar6_
		public System.Boolean? Mar6_ { get; set; }
		#endregion
		#region Apr6_
		public System.Boolean? Apr6_ { get; set; }
		#endregion
		#region May6_
		public System.Boolean? May6_ { get; set; }
		#endregion
		#region Jun6_
		public System.Boolean? Jun6_ { get; set; }
		#endregion
		#region Jul6_
		public System.Boolean? Jul6_ { get; set; }
		#endregion
		#region Aug6_
		public System.Boolean? Aug6_ { get; set; }
		#endregion
		#region Sep6_
		public System.Boolean? Sep6_ { get; set; }
		#endregion
		#region Oct6_
		public System.Boolean? Oct6_ { get; set; }
		#endregion
		#region Nov6_
		public System.Boolean? Nov6_ { get; set; }
		#endregion
		#region Dec6_
		/// <summary>
		/// Dec6_ ends row 6. The numeric suffix in each property name is the only thing that ties a
		/// field to its row, so reading one row means using the same suffix throughout.
		/// </summary>
		public System.Boolean? Dec6_ { get; set; }
		#endregion
		#region Covered_FirstName7_
		/// <summary>
		/// Row 7 repeats row 6's layout, and each limit is its own literal in each accessor, so
		/// changing a limit means editing the getter and the setter of every row one by one.
		/// </summary>
		public string Covered_FirstName7_
		{
			get
			{
				// A get after a set applies Truncate twice to the same text, so any change in what
				// Truncate returns shows up on both the write path and the read path.
				return _Covered_FirstName7_?.Truncate(20);
			}

			set
			{
				_Covered_FirstName7_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_MiddleInitial7_
		public string Covered_MiddleInitial7_
		{
			get
			{
				return _Covered_MiddleInitial7_?.Truncate(1);
			}

			set
			{
				// Assigning null clears the stored initial: ?. yields null, Truncate is not
				// called, and the getter then returns null as well.
				_Covered_MiddleInitial7_ = value?.Truncate(1);
			}
		}
		#endregion
		#region Covered_LastName7_
		public string Covered_LastName7_
		{
			get
			{
				return _Covered_LastName7_?.Truncate(20);
			}

			set
			{
				_Covered_LastName7_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_SSN_TIN7_
		public string Covered_SSN_TIN7_
		{
			get
			{
				// The row-7 SSN_TIN getter applies the same limit of 11 on read as the setter does
				// on write.
				return _Covered_SSN_TIN7_?.Truncate(11);
			}

			set
			{
				_Covered_SSN_TIN7_ = value?.Truncate(11);
			}
		}
		#endregion
		#region Covered_DOB7_
		/// <summary>
		/// Covered_DOB7_ is independent of row 7's name and SSN_TIN fields, so a date can be set
		/// while those strings are still null.
		/// </summary>
		public System.DateTime? Covered_DOB7_ { get; set; }
		#endregion
		#region Covered_all_12_months7_
		/// <summary>
		/// For example, setting Covered_all_12_months7_ to true leaves Jan7_ through Dec7_ as they
		/// were, which is null on a new object, so both forms of coverage data can sit side by
		/// side.
		/// </summary>
		public System.Boolean? Covered_all_12_months7_ { get; set; }
		#endregion
		#region Jan7_
		public System.Boolean? Jan7_ { get; set; }
		#endregion
		#region Feb7_
		public System.Boolean? Feb7_ { get; set; }
		#endregion
		#region Mar7_
		public System.Boolean? Mar7_ { get; set; }
		#endregion
		#region Apr7_
		public System.Boolean? Apr7_ { get; set; }
		#endregion
		#region May7_
		public System.Boolean? May7_ { get; set; }
		#endregion
		#region Jun7_
		public System.Boolean? Jun7_ { get; set; }
		#endregion
		#region Jul7_
		public System.Boolean? Jul7_ { get; set; }
		#endregion
		#region Aug7_
		public System.Boolean? Aug7_ { get; set; }
		#endregion
		#region Sep7_
		public System.Boolean? Sep7_ { get; set; }
		#endregion
		#region Oct7_
		public System.Boolean? Oct7_ { get; set; }
		#endregion
		#region Nov7_
		public System.Boolean? Nov7_ { get; set; }
		#endregion
		#region Dec7_
		public System.Boolean? Dec7_ { get; set; }
		#endregion
		#region Covered_FirstName8_
		/// <summary>
		/// Row 8's string properties use the same per-kind limits as rows 6 and 7: 20, 1, 20 and
		/// 11.
		/// </summary>
		public string Covered_FirstName8_
		{
			get
			{
				return _Covered_FirstName8_?.Truncate(20);
			}

			set
			{
				_Covered_FirstName8_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_MiddleInitial8_
		public string Covered_MiddleInitial8_
		{
			get
			{
				return _Covered_MiddleInitial8_?.Truncate(1);
			}

			set
			{
				_Covered_MiddleInitial8_ = value?.Truncate(1);
			}
		}
		#endregion
		#region Covered_LastName8_
		public string Covered_LastName8_
		{
			get
			{
				return _Covered_LastName8_?.Truncate(20);
			}

			set
			{
				_Covered_LastName8_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_SSN_TIN8_
		/// <summary>
		/// Only non-null text reaches Truncate(11) here, and a null SSN_TIN for row 8 stays null
		/// through both accessors.
		/// </summary>
		public string Covered_SSN_TIN8_
		{
			get
			{
				return _Covered_SSN_TIN8_?.Truncate(11);
			}

			set
			{
				_Covered_SSN_TIN8_ = value?.Truncate(11);
			}
		}
		#endregion
		#region Covered_DOB8_
		public System.DateTime? Covered_DOB8_ { get; set; }
		#endregion
		#region Covered_all_12_months8_
		/// <summary>
		/// Assigning false and assigning null are different states, and a reader comparing with ==
		/// true treats both the same way.
		/// </summary>
		public System.Boolean? Covered_all_12_months8_ { get; set; }
		#endregion
		#region Jan8_
		public System.Boolean? Jan8_ { get; set; }
		#endregion
		#region Feb8_
		public System.Boolean? Feb8_ { get; set; }
		#endregion
		#region Mar8_
		public System.Boolean? Mar8_ { get; set; }
		#endregion
		#region Apr8_
		public System.Boolean? Apr8_ { get; set; }
		#endregion
		#region May8_
		public System.Boolean? May8_ { get; set; }
		#endregion
		#region Jun8_
		public System.Boolean? Jun8_ { get; set; }
		#endregion
		#region Jul8_
		public System.Boolean? Jul8_ { get; set; }
		#endregion
		#region Aug8_
		public System.Boolean? Aug8_ { get; set; }
		#endregion
		#region Sep8_
		public System.Boolean? Sep8_ { get; set; }
		#endregion
		#region Oct8_
		public System.Boolean? Oct8_ { get; set; }
		#endregion
		#region Nov8_
		public System.Boolean? Nov8_ { get; set; }
		#endregion
		#region Dec8_
		public System.Boolean? Dec8_ { get; set; }
		#endregion
		#region Covered_FirstName9_
		/// <summary>
		/// Text made only of whitespace is not null, so it is handed to Truncate(20) rather than
		/// skipped.
		/// </summary>
		public string Covered_FirstName9_
		{
			get
			{
				return _Covered_FirstName9_?.Truncate(20);
			}

			set
			{
				_Covered_FirstName9_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_MiddleInitial9_
		public string Covered_MiddleInitial9_
		{
			get
			{
				return _Covered_MiddleInitial9_?.Truncate(1);
			}

			set
			{
				_Covered_MiddleInitial9_ = value?.Truncate(1);
			}
		}
		#endregion
		#region Covered_LastName9_
		public string Covered_LastName9_
		{
			get
			{
				return _Covered_LastName9_?.Truncate(20);
			}

			set
			{
				_Covered_LastName9_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_SSN_TIN9_
		public string Covered_SSN_TIN9_
		{
			get
			{
				return _Covered_SSN_TIN9_?.Truncate(11);
			}

			set
			{
				_Covered_SSN_TIN9_ = value?.Truncate(11);
			}
		}
		#endregion
		#region Covered_DOB9_
		/// <summary>
		/// There is no range check on the date, so DateTime.MinValue or a future date is stored
		/// like any other value.
		/// </summary>
		public System.DateTime? Covered_DOB9_ { get; set; }
		#endregion
		#region Covered_all_12_months9_
		public System.Boolean? Covered_all_12_months9_ { get; set; }
		#endregion
		#region Jan9_
		public System.Boolean? Jan9_ { get; set; }
		#endregion
		#region Feb9_
		public System.Boolean? Feb9_ { get; set; }
		#endregion
		#region Mar9_
		public System.Boolean? Mar9_ { get; set; }
		#endregion
		#region Apr9_
		public System.Boolean? Apr9_ { get; set; }
		#endregion
		#region May9_
		public System.Boolean? May9_ { get; set; }
		#endregion
		#region Jun9_
		public System.Boolean? Jun9_ { get; set; }
		#endregion
		#region Jul9_
		public System.Boolean? Jul9_ { get; set; }
		#endregion
		#region Aug9_
		public System.Boolean? Aug9_ { get; set; }
		#endregion
		#region Sep9_
		public System.Boolean? Sep9_ { get; set; }
		#endregion
		#region Oct9_
		public System.Boolean? Oct9_ { get; set; }
		#endregion
		#region Nov9_
		public System.Boolean? Nov9_ { get; set; }
		#endregion
		#region Dec9_
		public System.Boolean? Dec9_ { get; set; }
		#endregion
		#region Covered_FirstName10_
		/// <summary>
		/// Reading this property never changes the backing field: the getter returns the Truncate
		/// result without storing it.
		/// </summary>
		public string Covered_FirstName10_
		{
			get
			{
				return _Covered_FirstName10_?.Truncate(20);
			}

			set
			{
				_Covered_FirstName10_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_MiddleInitial10_
		public string Covered_MiddleInitial10_
		{
			get
			{
				return _Covered_MiddleInitial10_?.Truncate(1);
			}

			set
			{
				_Covered_MiddleInitial10_ = value?.Truncate(1);
			}
		}
		#endregion
		#region Covered_LastName10_
		public string Covered_LastName10_
		{
			get
			{
				return _Covered_LastName10_?.Truncate(20);
			}

			set
			{
				_Covered_LastName10_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_SSN_TIN10_
		/// <summary>
		/// Apart from the Truncate call, the row-10 SSN_TIN is stored and returned exactly as
		/// given, with no trimming or removal of separators in the accessor code.
		/// </summary>
		public string Covered_SSN_TIN10_
		{
			get
			{
				return _Covered_SSN_TIN10_?.Truncate(11);
			}

			set
			{
				_Covered_SSN_TIN10_ = value?.Truncate(11);
			}
		}
		#endregion
		#region Covered_DOB10_
		public System.DateTime? Covered_DOB10_ { get; set; }
		#endregion
		#region Covered_all_12_months10_
		/// <summary>
		/// A nullable bool throws InvalidOperationException when .Value is read while it is null,
		/// so readers of Covered_all_12_months10_ need HasValue, GetValueOrDefault or a comparison
		/// instead.
		/// </summary>
		public System.Boolean? Covered_all_12_months10_ { get; set; }
		#endregion
		#region Jan10_
		public System.Boolean? Jan10_ { get; set; }
		#endregion
		#region Feb10_
		public System.Boolean? Feb10_ { get; set; }
		#endregion
		#region Mar10_
		public System.Boolean? Mar10_ { get; set; }
		#endregion
		#region Apr10_
		public System.Boolean? Apr10_ { get; set; }
		#endregion
		#region May10_
		public System.Boolean? May10_ { get; set; }
		#endregion
		#region Jun10_
		public System.Boolean? Jun10_ { get; set; }
		#endregion
		#region Jul10_
		public System.Boolean? Jul10_ { get; set; }
		#endregion
		#region Aug10_
		public System.Boolean? Aug10_ { get; set; }
		#endregion
		#region Sep10_
		public System.Boolean? Sep10_ { get; set; }
		#endregion
		#region Oct10_
		public System.Boolean? Oct10_ { get; set; }
		#endregion
		#region Nov10_
		public System.Boolean? Nov10_ { get; set; }
		#endregion
		#region Dec10_
		public System.Boolean? Dec10_ { get; set; }
		#endregion
		#region Covered_FirstName11_
		/// <summary>
		/// Neither accessor trims the text, changes its case or checks its characters, and apart
		/// from Truncate(20) the row-11 first name passes through unchanged.
		/// </summary>
		public string Covered_FirstName11_
		{
			get
			{
				return _Covered_FirstName11_?.Truncate(20);
			}

			set
			{
				_Covered_FirstName11_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_MiddleInitial11_
		public string Covered_MiddleInitial11_
		{
			get
			{
				return _Covered_MiddleInitial11_?.Truncate(1);
			}

			set
			{
				_Covered_MiddleInitial11_ = value?.Truncate(1);
			}
		}
		#endregion
		#region Covered_LastName11_
		public string Covered_LastName11_
		{
			get
			{
				return _Covered_LastName11_?.Truncate(20);
			}

			set
			{
				_Covered_LastName11_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_SSN_TIN11_
		/// <summary>
		/// Truncate is an extension method on string, and the ?. operator means it is never called
		/// with a null receiver from these accessors.
		/// </summary>
		public string Covered_SSN_TIN11_
		{
			get
			{
				return _Covered_SSN_TIN11_?.Truncate(11);
			}

			set
			{
				_Covered_SSN_TIN11_ = value?.Truncate(11);
			}
		}
		#endregion
		#region Covered_DOB11_
		public System.DateTime? Covered_DOB11_ { get; set; }
		#endregion
		#region Covered_all_12_months11_
		/// <summary>
		/// Each row's all-12-months flag belongs to that row alone, so setting row 11's flag has no
		/// effect on row 10 or row 12.
		/// </summary>
		public System.Boolean? Covered_all_12_months11_ { get; set; }
		#endregion
		#region Jan11_
		public System.Boolean? Jan11_ { get; set; }
		#endregion
		#region Feb11_
		public System.Boolean? Feb11_ { get; set; }
		#endregion
		#region Mar11_
		public System.Boolean? Mar11_ { get; set; }
		#endregion
		#region Apr11_
		public System.Boolean? Apr11_ { get; set; }
		#endregion
		#region May11_
		public System.Boolean? May11_ { get; set; }
		#endregion
		#region Jun11_
		public System.Boolean? Jun11_ { get; set; }
		#endregion
		#region Jul11_
		public System.Boolean? Jul11_ { get; set; }
		#endregion
		#region Aug11_
		public System.Boolean? Aug11_ { get; set; }
		#endregion
		#region Sep11_
		public System.Boolean? Sep11_ { get; set; }
		#endregion
		#region Oct11_
		public System.Boolean? Oct11_ { get; set; }
		#endregion
		#region Nov11_
		public System.Boolean? Nov11_ { get; set; }
		#endregion
		#region Dec11_
		public System.Boolean? Dec11_ { get; set; }
		#endregion
		#region Covered_FirstName12_
		/// <summary>
		/// The setter writes the backing field on every assignment with no comparison and raises no
		/// change notification, so assigning the same name twice simply overwrites it.
		/// </summary>
		public string Covered_FirstName12_
		{
			get
			{
				return _Covered_FirstName12_?.Truncate(20);
			}

			set
			{
				_Covered_FirstName12_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_MiddleInitial12_
		public string Covered_MiddleInitial12_
		{
			get
			{
				return _Covered_MiddleInitial12_?.Truncate(1);
			}

			set
			{
				_Covered_MiddleInitial12_ = value?.Truncate(1);
			}
		}
		#endregion
		#region Covered_LastName12_
		public string Covered_LastName12_
		{
			get
			{
				return _Covered_LastName12_?.Truncate(20);
			}

			set
			{
				_Covered_LastName12_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_SSN_TIN12_
		/// <summary>
		/// The row-12 SSN_TIN follows the same null rule as the others: null in, null stored and
		/// null out.
		/// </summary>
		public string Covered_SSN_TIN12_
		{
			get
			{
				return _Covered_SSN_TIN12_?.Truncate(11);
			}

			set
			{
				_Covered_SSN_TIN12_ = value?.Truncate(11);
			}
		}
		#endregion
		#region Covered_DOB12_
		public System.DateTime? Covered_DOB12_ { get; set; }
		#endregion
		#region Covered_all_12_months12_
		/// <summary>
		/// An == true test on Covered_all_12_months12_ reads null as not covered all year, while !=
		/// false reads null as covered, so the choice of comparison decides how unanswered rows
		/// count.
		/// </summary>
		public System.Boolean? Covered_all_12_months12_ { get; set; }
		#endregion
		#region Jan12_
		public System.Boolean? Jan12_ { get; set; }
		#endregion
		#region Feb12_
		public System.Boolean? Feb12_ { get; set; }
		#endregion
		#region Mar12_
		public System.Boolean? Mar12_ { get; set; }
		#endregion
		#region Apr12_
		public System.Boolean? Apr12_ { get; set; }
		#endregion
		#region May12_
		public System.Boolean? May12_ { get; set; }
		#endregion
		#region Jun12_
		public System.Boolean? Jun12_ { get; set; }
		#endregion
		#region Jul12_
		public System.Boolean? Jul12_ { get; set; }
		#endregion
		#region Aug12_
		public System.Boolean? Aug12_ { get; set; }
		#endregion
		#region Sep12_
		public System.Boolean? Sep12_ { get; set; }
		#endregion
		#region Oct12_
		public System.Boolean? Oct12_ { get; set; }
		#endregion
		#region Nov12_
		public System.Boolean? Nov12_ { get; set; }
		#endregion
		#region Dec12_
		public System.Boolean? Dec12_ { get; set; }
		#endregion
		#region Covered_FirstName13_
		/// <summary>
		/// Row 13 starts here with the same four string fields and limits as every earlier row.
		/// </summary>
		public string Covered_FirstName13_
		{
			get
			{
				return _Covered_FirstName13_?.Truncate(20);
			}

			set
			{
				_Covered_FirstName13_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_MiddleInitial13_
		public string Covered_MiddleInitial13_
		{
			get
			{
				return _Covered_MiddleInitial13_?.Truncate(1);
			}

			set
			{
				_Covered_MiddleInitial13_ = value?.Truncate(1);
			}
		}
		#endregion
		#region Covered_LastName13_
		public string Covered_LastName13_
		{
			get
			{
				return _Covered_LastName13_?.Truncate(20);
			}

			set
			{
				_Covered_LastName13_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_SSN_TIN13_
		/// <summary>
		/// Because the SSN_TIN is a string and not a number, a value such as one beginning with 0
		/// keeps its leading digit through Truncate(11).
		/// </summary>
		public string Covered_SSN_TIN13_
		{
			get
			{
				return _Covered_SSN_TIN13_?.Truncate(11);
			}

			set
			{
				_Covered_SSN_TIN13_ = value?.Truncate(11);
			}
		}
		#endregion
		#region Covered_DOB13_
		/// <summary>
		/// Readers should check HasValue before using .Value on Covered_DOB13_, since a row can be
		/// filled in without a birth date.
		/// </summary>
		public System.DateTime? Covered_DOB13_ { get; set; }
		#endregion
		#region Covered_all_12_months13_
		public System.Boolean? Covered_all_12_months13_ { get; set; }
		#endregion
		#region Jan13_
		public System.Boolean? Jan13_ { get; set; }
		#endregion
		#region Feb13_
		public System.Boolean? Feb13_ { get; set; }
		#endregion
		#region Mar13_
		public System.Boolean? Mar13_ { get; set; }
		#endregion
		#region Apr13_
		public System.Boolean? Apr13_ { get; set; }
		#endregion
		#region May13_
		public System.Boolean? May13_ { get; set; }
		#endregion
		#region Jun13_
		public System.Boolean? Jun13_ { get; set; }
		#endregion
		#region Jul13_
		public System.Boolean? Jul13_ { get; set; }
		#endregion
		#region Aug13_
		public System.Boolean? Aug13_ { get; set; }
		#endregion
		#region Sep13_
		public System.Boolean? Sep13_ { get; set; }
		#endregion
		#region Oct13_
		public System.Boolean? Oct13_ { get; set; }
		#endregion
		#region Nov13_
		public System.Boolean? Nov13_ { get; set; }
		#endregion
		#region Dec13_
		public System.Boolean? Dec13_ { get; set; }
		#endregion
		#region Covered_FirstName14_
		/// <summary>
		/// A value longer than 20 characters gives a different result from the getter than the
		/// caller passed in, so a round trip does not always return the original text.
		/// </summary>
		public string Covered_FirstName14_
		{
			get
			{
				return _Covered_FirstName14_?.Truncate(20);
			}

			set
			{
				_Covered_FirstName14_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_MiddleInitial14_
		public string Covered_MiddleInitial14_
		{
			get
			{
				return _Covered_MiddleInitial14_?.Truncate(1);
			}

			set
			{
				_Covered_MiddleInitial14_ = value?.Truncate(1);
			}
		}
		#endregion
		#region Covered_LastName14_
		public string Covered_LastName14_
		{
			get
			{
				return _Covered_LastName14_?.Truncate(20);
			}

			set
			{
				_Covered_LastName14_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_SSN_TIN14_
		/// <summary>
		/// Row 14's SSN_TIN can be set before or after its names, because none of these properties
		/// depends on another.
		/// </summary>
		public string Covered_SSN_TIN14_
		{
			get
			{
				return _Covered_SSN_TIN14_?.Truncate(11);
			}

			set
			{
				_Covered_SSN_TIN14_ = value?.Truncate(11);
			}
		}
		#endregion
		#region Covered_DOB14_
		public System.DateTime? Covered_DOB14_ { get; set; }
		#endregion
		#region Covered_all_12_months14_
		/// <summary>
		/// On a new object this flag and all twelve row-14 month flags start as null, so an
		/// untouched row has no true or false anywhere.
		/// </summary>
		public System.Boolean? Covered_all_12_months14_ { get; set; }
		#endregion
		#region Jan14_
		public System.Boolean? Jan14_ { get; set; }
		#endregion
		#region Feb14_
		public System.Boolean? Feb14_ { get; set; }
		#endregion
		#region Mar14_
		public System.Boolean? Mar14_ { get; set; }
		#endregion
		#region Apr14_
		public System.Boolean? Apr14_ { get; set; }
		#endregion
		#region May14_
		public System.Boolean? May14_ { get; set; }
		#endregion
		#region Jun14_
		public System.Boolean? Jun14_ { get; set; }
		#endregion
		#region Jul14_
		public System.Boolean? Jul14_ { get; set; }
		#endregion
		#region Aug14_
		public System.Boolean? Aug14_ { get; set; }
		#endregion
		#region Sep14_
		public System.Boolean? Sep14_ { get; set; }
		#endregion
		#region Oct14_
		public System.Boolean? Oct14_ { get; set; }
		#endregion
		#region Nov14_
		public System.Boolean? Nov14_ { get; set; }
		#endregion
		#region Dec14_
		public System.Boolean? Dec14_ { get; set; }
		#endregion
		#region Covered_FirstName15_
		/// <summary>
		/// Row 15's first name is capped at the same 20 on read and write as every other first name
		/// here.
		/// </summary>
		public string Covered_FirstName15_
		{
			get
			{
				return _Covered_FirstName15_?.Truncate(20);
			}

			set
			{
				_Covered_FirstName15_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_MiddleInitial15_
		public string Covered_MiddleInitial15_
		{
			get
			{
				return _Covered_MiddleInitial15_?.Truncate(1);
			}

			set
			{
				_Covered_MiddleInitial15_ = value?.Truncate(1);
			}
		}
		#endregion
		#region Covered_LastName15_
		public string Covered_LastName15_
		{
			get
			{
				return _Covered_LastName15_?.Truncate(20);
			}

			set
			{
				_Covered_LastName15_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_SSN_TIN15_
		/// <summary>
		/// Setting the row-15 SSN_TIN to an empty string stores whatever Truncate(11) returns for
		/// it, which is not the same as storing null.
		/// </summary>
		public string Covered_SSN_TIN15_
		{
			get
			{
				return _Covered_SSN_TIN15_?.Truncate(11);
			}

			set
			{
				_Covered_SSN_TIN15_ = value?.Truncate(11);
			}
		}
		#endregion
		#region Covered_DOB15_
		/// <summary>
		/// The date of birth for row 15 is held exactly as assigned, and no code here links it to
		/// the row's coverage flags.
		/// </summary>
		public System.DateTime? Covered_DOB15_ { get; set; }
		#endregion
		#region Covered_all_12_months15_
		public System.Boolean? Covered_all_12_months15_ { get; set; }
		#endregion
		#region Jan15_
		public System.Boolean? Jan15_ { get; set; }
		#endregion
		#region Feb15_
		public System.Boolean? Feb15_ { get; set; }
		#endregion
		#region Mar15_
		public System.Boolean? Mar15_ { get; set; }
		#endregion
		#region Apr15_
		public System.Boolean? Apr15_ { get; set; }
		#endregion
		#region May15_
		public System.Boolean? May15_ { get; set; }
		#endregion
		#region Jun15_
		public System.Boolean? Jun15_ { get; set; }
		#endregion
		#region Jul15_
		public System.Boolean? Jul15_ { get; set; }
		#endregion
		#region Aug15_
		public System.Boolean? Aug15_ { get; set; }
		#endregion
		#region Sep15_
		public System.Boolean? Sep15_ { get; set; }
		#endregion
		#region Oct15_
		public System.Boolean? Oct15_ { get; set; }
		#endregion
		#region Nov15_
		public System.Boolean? Nov15_ { get; set; }
		#endregion
		#region Dec15_
		public System.Boolean? Dec15_ { get; set; }
		#endregion
		#region Covered_FirstName16_
		/// <summary>
		/// Row 16 is the last row here with a full set of fields, and its first name follows the
		/// same 20 limit.
		/// </summary>
		public string Covered_FirstName16_
		{
			get
			{
				return _Covered_FirstName16_?.Truncate(20);
			}

			set
			{
				_Covered_FirstName16_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_MiddleInitial16_
		public string Covered_MiddleInitial16_
		{
			get
			{
				return _Covered_MiddleInitial16_?.Truncate(1);
			}

			set
			{
				_Covered_MiddleInitial16_ = value?.Truncate(1);
			}
		}
		#endregion
		#region Covered_LastName16_
		public string Covered_LastName16_
		{
			get
			{
				return _Covered_LastName16_?.Truncate(20);
			}

			set
			{
				_Covered_LastName16_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_SSN_TIN16_
		/// <summary>
		/// The limit of 11 for SSN_TIN is the same in every row, including row 16.
		/// </summary>
		public string Covered_SSN_TIN16_
		{
			get
			{
				return _Covered_SSN_TIN16_?.Truncate(11);
			}

			set
			{
				_Covered_SSN_TIN16_ = value?.Truncate(11);
			}
		}
		#endregion
		#region Covered_DOB16_
		public System.DateTime? Covered_DOB16_ { get; set; }
		#endregion
		#region Covered_all_12_months16_
		/// <summary>
		/// Row 16's all-12-months flag and its month flags can disagree, for example true here with
		/// Jan16_ set to false, because nothing here keeps them in step.
		/// </summary>
		public System.Boolean? Covered_all_12_months16_ { get; set; }
		#endregion
		#region Jan16_
		public System.Boolean? Jan16_ { get; set; }
		#endregion
		#region Feb16_
		public System.Boolean? Feb16_ { get; set; }
		#endregion
		#region Mar16_
		public System.Boolean? Mar16_ { get; set; }
		#endregion
		#region Apr16_
		public System.Boolean? Apr16_ { get; set; }
		#endregion
		#region May16_
		public System.Boolean? May16_ { get; set; }
		#endregion
		#region Jun16_
		public System.Boolean? Jun16_ { get; set; }
		#endregion
		#region Jul16_
		public System.Boolean? Jul16_ { get; set; }
		#endregion
		#region Aug16_
		public System.Boolean? Aug16_ { get; set; }
		#endregion
		#region Sep16_
		public System.Boolean? Sep16_ { get; set; }
		#endregion
		#region Oct16_
		public System.Boolean? Oct16_ { get; set; }
		#endregion
		#region Nov16_
		public System.Boolean? Nov16_ { get; set; }
		#endregion
		#region Dec16_
		/// <summary>
		/// Dec16_ is the last month flag in this part of the class.
		/// </summary>
		public System.Boolean? Dec16_ { get; set; }
		#endregion
		#region Covered_FirstName17_
		/// <summary>
		/// Row 17's first name uses the same Truncate(20) on both get and set as every other row.
		/// </summary>
		public string Covered_FirstName17_
		{
			get
			{
				return _Covered_FirstName17_?.Truncate(20);
			}

			set
			{
				_Covered_FirstName17_ = value?.Truncate(20);
			}
		}
		#endregion
		#region Covered_MiddleInitial17_
		/// <summary>
		/// Row 17's middle initial keeps the limit of 1 used by every other middle initial.
		/// </summary>
		public string Covered_MiddleInitial17_
		{
			get
			{
				return _Covered_MiddleInitial17_?.Truncate(1);
			}

			set
			{
				// As in every row, null skips Truncate and clears the stored initial.
				_Covered_MiddleInitial17_ = value?.Truncate(1);
			}
		}
		#endregion
	}
}
