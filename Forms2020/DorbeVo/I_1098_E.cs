/*
 * Declares the fields of a 2020 student loan interest form (1098-E) and no behavior of its own. An
 * implementing class supplies the storage, the state filing list and the two combined location
 * strings. Each property carries attributes for its exchange column, its display position and an
 * example value, and some also carry a required flag or a maximum length. Shared import, export
 * and entry code can therefore read the form's shape from these attributes rather than from code
 * written for each form. The recipient's and the borrower's address blocks are stored as separate
 * parts, and each block is also exposed as one read-only city, state, country and zip string.
 */
using System;
using System.Collections.Generic;

namespace DorbeVo.Forms2020
{
    /// <summary>
    /// The type-level attributes mark this interface as a data contract for tax year 2020 and form
    /// type 1098-E, give it an exchange title and place it at position 13 among the forms. It
    /// inherits IId.
    /// </summary>
    [DataInterface]
    [FormYear(2020)]
    [FormType("1098-E")]
    [ImportExportTitle("1098-E")]
    [DisplayOrder(13)]
    public interface I_1098_E : IId
    {
        /// <summary>
        /// This is a method, not a property, so it has none of the column, order or length
        /// attributes that the properties below carry.
        /// </summary>
        List<string> StateFilingList();

        /// <summary>
        /// Nullable flags keep "not set" apart from an explicit false. Neither Void nor Corrected
        /// is marked Required.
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
        /// Display positions in this interface run from 0 through 28 with no gaps or repeats. A new
        /// field would take 29 unless the others are renumbered.
        /// </summary>
        [ImportExportColumnName("Recipients State")]
        [DisplayOrder(2)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(23)]
        string RECIPIENTS_state_ { get; set; }

        [ImportExportColumnName("Recipients Name1")]
        [DisplayOrder(3)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(40)]
        string RECIPIENTS_Name1_ { get; set; }

        [ImportExportColumnName("Recipients Name2")]
        [DisplayOrder(4)]
        [ImportExportExampleData("")]
        [MaxLength(40)]
        string RECIPIENTS_Name2_ { get; set; }

        [ImportExportColumnName("Recipients Address 1")]
        [DisplayOrder(5)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(40)]
        string RECIPIENTS_address_1_ { get; set; }

        [ImportExportColumnName("Recipients Address 2")]
        [DisplayOrder(6)]
        [ImportExportExampleData("")]
        [MaxLength(40)]
        string RECIPIENTS_address_2_ { get; set; }

        [ImportExportColumnName("Recipients City")]
        [DisplayOrder(7)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(40)]
        string RECIPIENTS_city_ { get; set; }

        [ImportExportColumnName("Recipients Country Code")]
        [DisplayOrder(8)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(2)]
        string RECIPIENTS_country_code_ { get; set; }

        [ImportExportColumnName("Recipients Zip Code")]
        [DisplayOrder(9)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(15)]
        string RECIPIENTS_ZIP_code_ { get; set; }

        [ImportExportColumnName("Recipients Telephone Number")]
        [DisplayOrder(10)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(15)]
        string RECIPIENTS_telephone_number_ { get; set; }

        /// <summary>
        /// Eleven characters is enough for a nine-digit number written with two dashes, such as
        /// 123-45-6789.
        /// </summary>
        [ImportExportColumnName("Recipients Tin")]
        [DisplayOrder(11)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(11)]
        string RECIPIENTS_TIN_ { get; set; }

        [ImportExportColumnName("Borrowers Tin")]
        [DisplayOrder(12)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(11)]
        string BORROWERS_TIN_ { get; set; }

        /// <summary>
        /// This is the form's only amount. As a decimal? it can tell a missing value apart from an
        /// entered zero, and it is marked Required.
        /// </summary>
        [ImportExportColumnName("Student Loan Interest")]
        [DisplayOrder(13)]
        [ImportExportExampleData("")]
        [Required]
        decimal? Student_loan_interest_ { get; set; }

        [ImportExportColumnName("Borrowers Name1")]
        [DisplayOrder(14)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(40)]
        string BORROWERS_Name1_ { get; set; }

        [ImportExportColumnName("Borrowers Name2")]
        [DisplayOrder(15)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(40)]
        string BORROWERS_Name2_ { get; set; }

        [ImportExportColumnName("Borrowers Address 1")]
        [DisplayOrder(16)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(40)]
        string BORROWERS_address_1_ { get; set; }

        [ImportExportColumnName("Borrowers Address 2")]
        [DisplayOrder(17)]
        [ImportExportExampleData("")]
        [MaxLength(40)]
        string BORROWERS_address_2_ { get; set; }

        [ImportExportColumnName("Borrowers City")]
        [DisplayOrder(18)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(40)]
        string BORROWERS_city_ { get; set; }

        [ImportExportColumnName("Borrowers State")]
        [DisplayOrder(19)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(2)]
        string BORROWERS_state_ { get; set; }

        [ImportExportColumnName("Borrowers Country")]
        [DisplayOrder(20)]
        [ImportExportExampleData("")]
        [MaxLength(2)]
        string BORROWERS_country_ { get; set; }

        [ImportExportColumnName("Borrowers Zip")]
        [DisplayOrder(21)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(15)]
        string BORROWERS_ZIP_ { get; set; }

        /// <summary>
        /// This yes-or-no indicator is a bool? and is not Required, so a blank value is distinct
        /// from an answer of no.
        /// </summary>
        [ImportExportColumnName("Loan Origination Fees")]
        [DisplayOrder(22)]
        [ImportExportExampleData("")]
        bool? loan_origination_fees_ { get; set; }

        [ImportExportColumnName("Account Number")]
        [DisplayOrder(23)]
        [ImportExportExampleData("")]
        [MaxLength(20)]
        string Account_number_ { get; set; }

        /// <summary>
        /// This property has no setter, so nothing that works through this interface can assign it;
        /// the implementing class must produce the value. Edits belong in the separate city, state,
        /// country and zip fields.
        /// </summary>
        [ImportExportColumnName("Recipients City State Country Zip")]
        [DisplayOrder(24)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(60)]
        string RECIPIENTS_city_state_country_zip_ { get; }

        [ImportExportColumnName("Borrowers City State Country Zip")]
        [DisplayOrder(25)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(60)]
        string BORROWERS_city_state_country_zip_ { get; }

        /// <summary>
        /// The contact fields from here to the end are optional. Emails allow up to 250 characters,
        /// and the borrower phone is capped at 14.
        /// </summary>
        [ImportExportColumnName("Recipients Email")]
        [DisplayOrder(26)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string RECIPIENTS_email_ { get; set; }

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
    }
}
