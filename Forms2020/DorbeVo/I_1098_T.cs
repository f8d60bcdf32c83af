/*
 * Declares the fields of a 2020 tuition statement (1098-T): filer and student identity and address
 * blocks, payment and adjustment amounts, and several yes-or-no indicators. Each property carries
 * its exchange column name, display position and example data, and where given a Required,
 * MaxLength or DefaultValue attribute. Shared import, export and entry code can work from this
 * metadata. Implementers provide the storage, the state filing list and the two read-only combined
 * location strings. The DisplayOrder numbers do not follow the grouping of related fields: filer
 * address 2 sits at position 1 and filer address 1 at position 8.
 */
using System;
using System.Collections.Generic;

namespace DorbeVo.Forms2020
{
    /// <summary>
    /// This contract is at position 10 among the form types, ahead of the 1098-E contract at 13 and
    /// the 1099-A contract at 14.
    /// </summary>
    [DataInterface]
    [FormYear(2020)]
    [FormType("1098-T")]
    [ImportExportTitle("1098-T")]
    [DisplayOrder(10)]
    public interface I_1098_T : IId
    {
        /// <summary>
        /// As in the other form contracts, the state filing list is a method and carries no column
        /// attributes.
        /// </summary>
        List<string> StateFilingList();

        /// <summary>
        /// Here Corrected comes first, at position 0, and Void is at 15. In the 1098-E and 1099-A
        /// contracts, Void is at 0 and Corrected at 1.
        /// </summary>
        [ImportExportColumnName("Corrected")]
        [DisplayOrder(0)]
        [ImportExportExampleData("")]
        bool? CORRECTED_ { get; set; }

        /// <summary>
        /// Length limits in this file are set field by field. Filer address lines allow 250
        /// characters, while filer name 1 further down is capped at 40.
        /// </summary>
        [ImportExportColumnName("Filers Address 2")]
        [DisplayOrder(1)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string FILERS_address_2_ { get; set; }

        [ImportExportColumnName("Filers Zip Code")]
        [DisplayOrder(2)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(15)]
        string FILERS_ZIP_code_ { get; set; }

        [ImportExportColumnName("Filers Telephone Number")]
        [DisplayOrder(3)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(25)]
        string FILERS_telephone_number_ { get; set; }

        /// <summary>
        /// Position 4 falls between the filer's phone and the student's name, so the display
        /// sequence mixes the filer and student blocks.
        /// </summary>
        [ImportExportColumnName("Students Tin")]
        [DisplayOrder(4)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(11)]
        string STUDENTS_TIN_ { get; set; }

        [ImportExportColumnName("Students Name1")]
        [DisplayOrder(5)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(250)]
        string STUDENTS_Name1_ { get; set; }

        [ImportExportColumnName("Students Name2")]
        [DisplayOrder(6)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(250)]
        string STUDENTS_Name2_ { get; set; }

        [ImportExportColumnName("Filers City")]
        [DisplayOrder(7)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(60)]
        string FILERS_city_ { get; set; }

        [ImportExportColumnName("Filers Address 1")]
        [DisplayOrder(8)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(250)]
        string FILERS_address_1_ { get; set; }

        [ImportExportColumnName("Students Address 1")]
        [DisplayOrder(9)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(250)]
        string STUDENTS_address_1_ { get; set; }

        [ImportExportColumnName("Students Address 2")]
        [DisplayOrder(10)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string STUDENTS_address_2_ { get; set; }

        [ImportExportColumnName("Students City")]
        [DisplayOrder(11)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(250)]
        string STUDENTS_city_ { get; set; }

        [ImportExportColumnName("Students State")]
        [DisplayOrder(12)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(25)]
        string STUDENTS_state_ { get; set; }

        /// <summary>
        /// DefaultValue declares "US" for this field. The 100-character limit leaves room for a
        /// full country name, unlike the two-character country fields in the 1098-E and 1099-A
        /// contracts.
        /// </summary>
        [ImportExportColumnName("Students Country")]
        [DisplayOrder(13)]
        [ImportExportExampleData("")]
        [Required]
        [DefaultValue("US")]
        [MaxLength(100)]
        string STUDENTS_country_ { get; set; }

        [ImportExportColumnName("Students Zip")]
        [DisplayOrder(14)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(25)]
        string STUDENTS_ZIP_ { get; set; }

        [ImportExportColumnName("Void")]
        [DisplayOrder(15)]
        [ImportExportExampleData("")]
        bool? VOID_ { get; set; }

        [ImportExportColumnName("Filers Employer Id No")]
        [DisplayOrder(16)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(20)]
        string FILERS_employer_ID_no_ { get; set; }

        [ImportExportColumnName("Service Provider Acct No")]
        [DisplayOrder(17)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(20)]
        string Service_Provider_Acct_No_ { get; set; }

        /// <summary>
        /// Payments received and both adjustment amounts are decimal? and marked Required, so an
        /// empty value stays distinct from an entered zero.
        /// </summary>
        [ImportExportColumnName("Payments Received")]
        [DisplayOrder(18)]
        [ImportExportExampleData("")]
        [Required]
        decimal? Payments_received_ { get; set; }

        [ImportExportColumnName("Adjustments Prior Year")]
        [DisplayOrder(19)]
        [ImportExportExampleData("")]
        [Required]
        decimal? Adjustments_prior_year_ { get; set; }

        [ImportExportColumnName("Adjustments Scholarships")]
        [DisplayOrder(20)]
        [ImportExportExampleData("")]
        [Required]
        decimal? Adjustments_scholarships_ { get; set; }

        /// <summary>
        /// These indicators are bool?, which keeps three states: null means not answered rather
        /// than no. None of the indicators in this contract is Required.
        /// </summary>
        [ImportExportColumnName("Includes Amounts")]
        [DisplayOrder(21)]
        [ImportExportExampleData("")]
        bool? includes_amounts_ { get; set; }

        [ImportExportColumnName("Graduate Student")]
        [DisplayOrder(22)]
        [ImportExportExampleData("")]
        bool? graduate_student_ { get; set; }

        /// <summary>
        /// Scholarships and the contract reimbursement refund follow the same pattern as the
        /// payment amounts: nullable decimals marked Required.
        /// </summary>
        [ImportExportColumnName("Scholarships Grants")]
        [DisplayOrder(23)]
        [ImportExportExampleData("")]
        [Required]
        decimal? Scholarships_grants_ { get; set; }

        [ImportExportColumnName("Contract Reimb Refund")]
        [DisplayOrder(24)]
        [ImportExportExampleData("")]
        [Required]
        decimal? contract_reimb_refund_ { get; set; }

        /// <summary>
        /// The filer's first name line is limited to 40 characters, while both student name lines
        /// allow 250.
        /// </summary>
        [ImportExportColumnName("Filers Name1")]
        [DisplayOrder(25)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(40)]
        string FILERS_Name1_ { get; set; }

        [ImportExportColumnName("Half Time Student")]
        [DisplayOrder(26)]
        [ImportExportExampleData("")]
        bool? half_time_student_ { get; set; }

        [ImportExportColumnName("Tin Verification")]
        [DisplayOrder(27)]
        [ImportExportExampleData("")]
        bool? TIN_verification_ { get; set; }

        /// <summary>
        /// The recipient email and phone are contact fields with no Required mark. The phone allows
        /// 25 characters, matching the filer telephone.
        /// </summary>
        [ImportExportColumnName("Recipient Email")]
        [DisplayOrder(28)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string Recipient_email_ { get; set; }

        [ImportExportColumnName("Recipient Phone")]
        [DisplayOrder(29)]
        [ImportExportExampleData("")]
        [MaxLength(25)]
        string Recipient_phone_ { get; set; }

        [ImportExportColumnName("Filers Email")]
        [DisplayOrder(30)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string FILERS_email_ { get; set; }

        [ImportExportColumnName("Filers State")]
        [DisplayOrder(31)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(25)]
        string FILERS_state_ { get; set; }

        /// <summary>
        /// Filer country is not Required but declares the same "US" default as the student country.
        /// </summary>
        [ImportExportColumnName("Filers Country")]
        [DisplayOrder(32)]
        [ImportExportExampleData("")]
        [DefaultValue("US")]
        [MaxLength(100)]
        string FILERS_country_ { get; set; }


        /// <summary>
        /// Both combined location strings are get-only: the implementing class builds them, and
        /// edits go to the separate city, state, country and zip fields. Their Required mark
        /// applies to values that nothing here can assign.
        /// </summary>
        [ImportExportColumnName("Filers City State Country Zip")]
        [DisplayOrder(33)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(60)]
        string FILERS_city_state_country_zip_ { get; }

        [ImportExportColumnName("Students City State Country Zip")]
        [DisplayOrder(34)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(60)]
        string STUDENTS_city_state_country_zip_ { get; }
    }
}
