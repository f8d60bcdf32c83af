/*
 * Declares the 2020 1094-B record as the interface I_1094_B. Implementing classes hold the values,
 * while each property's attributes hold its metadata. Lengths follow the cuts that _1094_B makes
 * on its text properties; Date_, Country_code_ and Select_Filler_Payer_ are not cut there and
 * carry no MaxLength. The data object checks no field, so none is marked Required.
 */
using System;
using System.Collections.Generic;

namespace DorbeVo.Forms2020
{
    /// <summary>
    /// DataInterface, FormYear 2020 and FormType "1094-B" together identify this record type.
    /// DisplayOrder 31 and the import and export title "1094-B" are set on the interface itself.
    /// </summary>
    [DataInterface]
    [FormYear(2020)]
    [FormType("1094-B")]
    [ImportExportTitle("1094-B")]
    [DisplayOrder(31)]
    public interface I_1094_B : IId
    {
        List<string> StateFilingList();

        /// <summary>
        /// DisplayOrder runs from 1 to 16 without gaps, in declaration order, so a new property
        /// needs the next free number. Paired lines such as name, street and country share the box
        /// number at the start of their column titles.
        /// </summary>
        [ImportExportColumnName("1 Name of filer")]
        [DisplayOrder(1)]
        [MaxLength(75)]
        string Filers_name1_ { get; set; }
        [ImportExportColumnName("1 Name of filer (line 2)")]
        [DisplayOrder(2)]
        [MaxLength(75)]
        string Filers_name2_ { get; set; }
        [ImportExportColumnName("2 Employer identification number (EIN)")]
        [DisplayOrder(3)]
        [MaxLength(10)]
        string Employer_identification_number_ { get; set; }
        [ImportExportColumnName("3 Name of person to contact")]
        [DisplayOrder(4)]
        [MaxLength(120)]
        string Contact_name_ { get; set; }
        [ImportExportColumnName("4 Contact telephone number")]
        [DisplayOrder(5)]
        [MaxLength(30)]
        string telephone_number_ { get; set; }
        [ImportExportColumnName("5 Street address")]
        [DisplayOrder(6)]
        [MaxLength(35)]
        string Street_address1_ { get; set; }
        [ImportExportColumnName("5 Street address (line 2)")]
        [DisplayOrder(7)]
        [MaxLength(35)]
        string Street_address2_ { get; set; }
        [ImportExportColumnName("6 City or town")]
        [DisplayOrder(8)]
        [MaxLength(22)]
        string City_town_ { get; set; }
        [ImportExportColumnName("7 State or province")]
        [DisplayOrder(9)]
        [MaxLength(17)]
        string State_province_ { get; set; }
        [ImportExportColumnName("8 Country")]
        [DisplayOrder(10)]
        string Country_code_ { get; set; }
        [ImportExportColumnName("8 ZIP or foreign postal code")]
        [DisplayOrder(11)]
        [MaxLength(16)]
        string Zipcode_ { get; set; }
        /// <summary>
        /// The total count of forms is held as a string of at most five characters, not as a
        /// number.
        /// </summary>
        [ImportExportColumnName("9 Total number of Forms 1095-B submitted")]
        [DisplayOrder(12)]
        [MaxLength(5)]
        string Total_number_Forms_ { get; set; }
        [ImportExportColumnName("Signature")]
        [DisplayOrder(13)]
        [MaxLength(50)]
        string Signature_ { get; set; }
        [ImportExportColumnName("Title")]
        [DisplayOrder(14)]
        [MaxLength(35)]
        string Title_ { get; set; }
        /// <summary>
        /// Date_ is the only property that is not text: a nullable DateTime, so an unset date is
        /// null rather than a default date.
        /// </summary>
        [ImportExportColumnName("Date")]
        [DisplayOrder(15)]
        DateTime? Date_ { get; set; }
        [ImportExportColumnName("Filer or payer")]
        [DisplayOrder(16)]
        string Select_Filler_Payer_ { get; set; }
    }
}
