/*
 * Declares the fields of a 2020 form 1099-A, covering a lender, a borrower, the property and the
 * loan figures. Each property carries an exchange column name, a display position and example
 * data, and some also carry Required and MaxLength. The date, the amounts and the flags are
 * nullable, so an unset value stays distinct from a default one. Implementers supply the storage,
 * the state filing list and the read-only combined location strings for the lender and the
 * borrower.
 */
using System;
using System.Collections.Generic;

namespace DorbeVo.Forms2020
{
    /// <summary>
    /// This contract is listed at position 14 among the form types, right after the 1098-E contract
    /// at 13.
    /// </summary>
    [DataInterface]
    [FormYear(2020)]
    [FormType("1099-A")]
    [ImportExportTitle("1099-A")]
    [DisplayOrder(14)]
    public interface I_1099_A : IId
    {
        List<string> StateFilingList();

        /// <summary>
        /// Field positions run from 0 to 30 with no gaps or repeats. Void and Corrected come first,
        /// as in the 1098-E contract.
        /// </summary>
        [ImportExportColumnName("Void")]
        [DisplayOrder(0)]
        [ImportExportExampleData("")]
        bool? VOID_ { get; set; }

        [ImportExportColumnName("Corrected")]
        [DisplayOrder(1)]
        [ImportExportExampleData("")]
        bool? CORRECTED_ { get; set; }

        /// <summary>
        /// This is the only date field in these contracts. Because it is DateTime? and marked
        /// Required, a missing date stays null instead of taking the DateTime default value.
        /// </summary>
        [ImportExportColumnName("Date Closing")]
        [DisplayOrder(2)]
        [ImportExportExampleData("")]
        [Required]
        DateTime? Date_closing_ { get; set; }

        [ImportExportColumnName("Account Number")]
        [DisplayOrder(3)]
        [ImportExportExampleData("")]
        [MaxLength(20)]
        string Account_number_ { get; set; }

        /// <summary>
        /// Gross proceeds and the principal balance are nullable decimals with no Required mark, so
        /// either may be left empty.
        /// </summary>
        [ImportExportColumnName("Gross Proceeds")]
        [DisplayOrder(4)]
        [ImportExportExampleData("")]
        decimal? Gross_proceeds_ { get; set; }

        /// <summary>
        /// The property description allows up to 118 characters, the longest limit on this form
        /// apart from the 250-character email fields.
        /// </summary>
        [ImportExportColumnName("Description Property")]
        [DisplayOrder(5)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(118)]
        string Description_property_ { get; set; }

        /// <summary>
        /// Borrower liability is a three-state flag: true, false, or null when not given.
        /// </summary>
        [ImportExportColumnName("Borrower Liable")]
        [DisplayOrder(6)]
        [ImportExportExampleData("")]
        bool? borrower_liable_ { get; set; }

        [ImportExportColumnName("Balance Principal")]
        [DisplayOrder(7)]
        [ImportExportExampleData("")]
        decimal? Balance_principal_ { get; set; }

        [ImportExportColumnName("Lenders Name1")]
        [DisplayOrder(8)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(40)]
        string LENDERS_Name1_ { get; set; }

        [ImportExportColumnName("Lenders Name2")]
        [DisplayOrder(9)]
        [ImportExportExampleData("")]
        [MaxLength(40)]
        string LENDERS_Name2_ { get; set; }

        [ImportExportColumnName("Lenders Address1")]
        [DisplayOrder(10)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(40)]
        string LENDERS_address1_ { get; set; }

        [ImportExportColumnName("Lenders Address2")]
        [DisplayOrder(11)]
        [ImportExportExampleData("")]
        [MaxLength(40)]
        string LENDERS_address2_ { get; set; }

        [ImportExportColumnName("Lenders City")]
        [DisplayOrder(12)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(40)]
        string LENDERS_city_ { get; set; }

        [ImportExportColumnName("Lenders State")]
        [DisplayOrder(13)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(2)]
        string LENDERS_state_ { get; set; }

        [ImportExportColumnName("Lenders Country Code")]
        [DisplayOrder(14)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(2)]
        string LENDERS_country_code_ { get; set; }

        [ImportExportColumnName("Lenders Zip Code")]
        [DisplayOrder(15)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(15)]
        string LENDERS_ZIP_code_ { get; set; }

        [ImportExportColumnName("Lenders Telephone Number")]
        [DisplayOrder(16)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(15)]
        string LENDERS_telephone_number_ { get; set; }

        /// <summary>
        /// The lender's taxpayer number is Required here, but the borrower's at position 18 is not;
        /// the 1098-E contract marks the borrower's number Required.
        /// </summary>
        [ImportExportColumnName("Lenders Tin")]
        [DisplayOrder(17)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(11)]
        string LENDERS_TIN_ { get; set; }

        [ImportExportColumnName("Borrowers Tin")]
        [DisplayOrder(18)]
        [ImportExportExampleData("")]
        [MaxLength(11)]
        string BORROWERS_TIN_ { get; set; }

        [ImportExportColumnName("Borrowers Name1")]
        [DisplayOrder(19)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(40)]
        string BORROWERS_Name1_ { get; set; }

        [ImportExportColumnName("Borrowers Name2")]
        [DisplayOrder(20)]
        [ImportExportExampleData("")]
        [MaxLength(40)]
        string BORROWERS_Name2_ { get; set; }

        /// <summary>
        /// The borrower has a single address line, while the lender has two.
        /// </summary>
        [ImportExportColumnName("Borrowers Address")]
        [DisplayOrder(21)]
        [ImportExportExampleData("")]
        [MaxLength(40)]
        string BORROWERS_Address_ { get; set; }

        [ImportExportColumnName("Borrowers City")]
        [DisplayOrder(22)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(40)]
        string BORROWERS_city_ { get; set; }

        [ImportExportColumnName("Borrowers State")]
        [DisplayOrder(23)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(2)]
        string BORROWERS_state_ { get; set; }

        [ImportExportColumnName("Borrowers Country")]
        [DisplayOrder(24)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(2)]
        string BORROWERS_country_ { get; set; }

        [ImportExportColumnName("Borrowers Zip")]
        [DisplayOrder(25)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(15)]
        string BORROWERS_ZIP_ { get; set; }

        /// <summary>
        /// These are optional contact fields. The borrower phone limit of 14 matches the one in the
        /// 1098-E contract.
        /// </summary>
        [ImportExportColumnName("Lenders Email")]
        [DisplayOrder(26)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string LENDERS_email_ { get; set; }

        [ImportExportColumnName("Borrowers Email")]
        [DisplayOrder(27)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string BORROWERS_email_ { get; set; }

        [ImportExportColumnName("Borrowers Phone")]
        [DisplayOrder(28)]
        [ImportExportExampleData("")]
        [MaxLength(14)]
        string BORROWERS_phone_ { get; set; }

        /// <summary>
        /// As in the other contracts, these combined strings have no setter, so their value comes
        /// from the implementing class. Import code has to write the separate parts rather than
        /// these strings.
        /// </summary>
        [ImportExportColumnName("Lenders City State Country Zip")]
        [DisplayOrder(29)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(60)]
        string LENDERS_city_state_country_zip_ { get; }

        [ImportExportColumnName("Borrowers City State Country Zip")]
        [DisplayOrder(30)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(60)]
        string BORROWERS_city_state_country_zip_ { get; }


    }
}
