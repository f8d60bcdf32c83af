/*
 * Declares the contract for one corrected employee wage and tax statement record for the 2020
 * filing year. Implementations supply the storage. The attributes tell the import, export and
 * display code which form and year the record belongs to, which column heading each value uses and
 * in what order it appears. Most boxes come as pairs, a previously reported value and a corrected
 * value, and the state and local boxes repeat again in slots A and B. Amounts are `decimal?` and
 * checkboxes are `bool?`, so an empty box stays null rather than becoming zero or false.
 * `Required` and `MaxLength` set the limits checked when data-annotation validation runs, and
 * `Required` by default also rejects empty or whitespace-only strings.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Linq;

namespace DorbeVo.Forms2020
{
    /// <summary>
    /// The `DisplayOrder(33)` on the interface ranks this form among the other forms, while the
    /// property-level `DisplayOrder` values number the columns within this form, starting again at
    /// 0. The property orders run from 0 to 114, but `Employers_name_` and `Employers_country_`
    /// both use 0, so that value alone does not fix their order relative to each other.
    /// `Employers_City_State_Zip_` and `Employees_City_State_Zip_` have only getters, so
    /// implementers must derive them rather than store them. Those two are still marked `Required`
    /// with a 70-character limit, so the derived value must be non-empty to pass validation.
    /// </summary>
    [DataInterface]
    [FormYear(2020)]
    [FormType("W-2C")]
    [ImportExportTitle("W-2C")]
    [DisplayOrder(33)]
    public interface IW_2C: IId
    {
        /// <summary>
        /// Each implementing record supplies this list, and the interface puts no rule on its
        /// contents or on whether it may be empty. Unlike the properties, it has no column name,
        /// display order or validation attributes, so it is not one of the annotated form values.
        /// The record's own state boxes sit in two slots, A and B, each with a previous and a
        /// corrected abbreviation, ID, wages and income tax.
        /// </summary>
        List<string> StateFilingList();
        
        /// <summary>
        /// Employer name, address, and ZIP code.
        /// </summary>
        [ImportExportColumnName("Employers Name")]
        [DisplayOrder(0)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(250)]
        string Employers_name_ { get; set; }
        
        /// <summary>
        /// Country if the employer's address is outside of the United States. For U.S. addresses, this box may be left blank.
        /// </summary>
        [ImportExportColumnName("Employers Country")]
        [DisplayOrder(0)]
        [ImportExportExampleData("")]
        [MaxLength(100)]
        string Employers_country_ { get; set; }
        
        /// <summary>
        /// Employer identification number (EIN). Must be 11 characters (e.g., “XX-XXXXXXX”).
        /// </summary>
        [ImportExportColumnName("Employers Fed Ein")]
        [DisplayOrder(1)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(11)]
        string Employers_FED_EIN_ { get; set; }
        
        /// <summary>
        /// Box 1 Wages, tips, other compensation — Previously reported.
        /// </summary>
        [ImportExportColumnName("Wages Tips Prev")]
        [DisplayOrder(2)]
        [ImportExportExampleData("")]
        decimal? Wages_tips_prev_ { get; set; }
        
        /// <summary>
        /// Box 1 Wages, tips, other compensation — Corrected.
        /// </summary>
        [ImportExportColumnName("Wages Tips Corr")]
        [DisplayOrder(3)]
        [ImportExportExampleData("")]
        decimal? Wages_tips_corr_ { get; set; }
        
        /// <summary>
        /// Box 2 Federal income tax withheld — Previously reported.
        /// </summary>
        [ImportExportColumnName("Federal Tax Withheld Prev")]
        [DisplayOrder(4)]
        [ImportExportExampleData("")]
        decimal? Federal_tax_withheld_prev_ { get; set; }
        
        /// <summary>
        /// Box 2 Federal income tax withheld — Corrected.
        /// </summary>
        [ImportExportColumnName("Federal Tax Withheld Corr")]
        [DisplayOrder(5)]
        [ImportExportExampleData("")]
        decimal? Federal_tax_withheld_corr_ { get; set; }
        
        /// <summary>
        /// Box 3 Social security wages — Previously reported.
        /// </summary>
        [ImportExportColumnName("Social Security Wages Prev")]
        [DisplayOrder(6)]
        [ImportExportExampleData("")]
        decimal? Social_security_wages_prev_ { get; set; }
        
        /// <summary>
        /// Box 3 Social security wages — Corrected.
        /// </summary>
        [ImportExportColumnName("Social Security Wages Corr")]
        [DisplayOrder(7)]
        [ImportExportExampleData("")]
        decimal? Social_security_wages_corr_ { get; set; }
        
        /// <summary>
        /// Box 4 Social security tax withheld — Previously reported.
        /// </summary>
        [ImportExportColumnName("Social Security Withheld Prev")]
        [DisplayOrder(8)]
        [ImportExportExampleData("")]
        decimal? Social_security_withheld_prev_ { get; set; }
        
        /// <summary>
        /// Box 4 Social security tax withheld — Corrected.
        /// </summary>
        [ImportExportColumnName("Social Security Withheld Corr")]
        [DisplayOrder(9)]
        [ImportExportExampleData("")]
        decimal? Social_security_withheld_corr_ { get; set; }
        
        /// <summary>
        /// Tax year being corrected. Must be 4 digits (e.g., “2021”). If the Corrected tax year is different from the Previously reported tax year, this W-2-XML will only correct the wage amounts for the current Corrected tax year. To correct the previous tax year please submit another W-2-XML.
        /// </summary>
        [ImportExportColumnName("Tax Year")]
        [DisplayOrder(10)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(4)]
        string Tax_year_ { get; set; }
        
        /// <summary>
        /// Employee’s SSN shown on the form previously filed. If the corrected SSN field is checked, the Employee previous SSN is the SSN that is in the database in the SSA.
        /// </summary>
        [ImportExportColumnName("Employees Ssn")]
        [DisplayOrder(11)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(11)]
        string Employees_SSN_ { get; set; }
        
        /// <summary>
        /// Employee’s previously reported SSN shown only if the corrected SSN field is checked. The previously reported SSN is the number that was listed on the form previously filed and not the number that is in the SSA database.
        /// </summary>
        [ImportExportColumnName("Employees Prev Ssn")]
        [DisplayOrder(12)]
        [ImportExportExampleData("")]
        [MaxLength(11)]
        string Employees_prev_SSN_ { get; set; }
        
        /// <summary>
        /// Box 5 Medicare wages and tips — Previously reported. If present 16 digit number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in. Calculate and check Medicare tax.
        /// </summary>
        [ImportExportColumnName("Medicare Wages Prev")]
        [DisplayOrder(13)]
        [ImportExportExampleData("")]
        decimal? Medicare_wages_prev_ { get; set; }
        
        /// <summary>
        /// Box 5 Medicare wages and tips — Corrected. If present 16 digit number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in. Calculate and check Medicare tax.
        /// </summary>
        [ImportExportColumnName("Medicare Wages Corr")]
        [DisplayOrder(14)]
        [ImportExportExampleData("")]
        decimal? Medicare_wages_corr_ { get; set; }
        
        /// <summary>
        /// Box 7 Social security tips. If present 16 digit number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in.
        /// </summary>
        [ImportExportColumnName("Social Security Tips Prev")]
        [DisplayOrder(15)]
        [ImportExportExampleData("")]
        decimal? Social_security_tips_prev_ { get; set; }
        
        /// <summary>
        /// Box 7 Social security tips. If present 16 digit number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in.
        /// </summary>
        [ImportExportColumnName("Social Security Tips Corr")]
        [DisplayOrder(16)]
        [ImportExportExampleData("")]
        decimal? Social_security_tips_corr_ { get; set; }
        
        /// <summary>
        /// Box 6 Medicare tax withheld — Previously reported. If present 15 digit number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in. 
        /// </summary>
        [ImportExportColumnName("Medicare Tax Withheld Prev")]
        [DisplayOrder(17)]
        [ImportExportExampleData("")]
        decimal? Medicare_tax_withheld_prev_ { get; set; }
        
        /// <summary>
        /// Box 6 Medicare tax withheld — Corrected. If present 15 digit number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in. 
        /// </summary>
        [ImportExportColumnName("Medicare Tax Withheld Corr")]
        [DisplayOrder(18)]
        [ImportExportExampleData("")]
        decimal? Medicare_tax_withheld_corr_ { get; set; }
        
        /// <summary>
        /// Box 8 Allocated tips. If present, number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in.
        /// </summary>
        [ImportExportColumnName("Allocated Tips Prev")]
        [DisplayOrder(19)]
        [ImportExportExampleData("")]
        decimal? Allocated_tips_prev_ { get; set; }
        
        /// <summary>
        /// Box 8 Allocated tips. If present, number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in.
        /// </summary>
        [ImportExportColumnName("Allocated Tips Corr")]
        [DisplayOrder(20)]
        [ImportExportExampleData("")]
        decimal? Allocated_tips_corr_ { get; set; }
        
        /// <summary>
        /// Box 10 Dependent care benefit. If present, number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in.
        /// </summary>
        [ImportExportColumnName("Dependent Care Prev")]
        [DisplayOrder(21)]
        [ImportExportExampleData("")]
        decimal? Dependent_care_prev_ { get; set; }
        
        /// <summary>
        /// Box 10 Dependent care benefit. If present, number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in.
        /// </summary>
        [ImportExportColumnName("Dependent Care Corr")]
        [DisplayOrder(22)]
        [ImportExportExampleData("")]
        decimal? Dependent_care_corr_ { get; set; }
        
        /// <summary>
        /// Box 11 Nonqualified plans. If present, number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in.
        /// </summary>
        [ImportExportColumnName("Nonqualified 457 Prev")]
        [DisplayOrder(23)]
        [ImportExportExampleData("")]
        decimal? Nonqualified_457_prev_ { get; set; }
        
        /// <summary>
        /// Box 11 Nonqualified plans. If present, number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in.
        /// </summary>
        [ImportExportColumnName("Nonqualified 457 Corr")]
        [DisplayOrder(24)]
        [ImportExportExampleData("")]
        decimal? Nonqualified_457_corr_ { get; set; }
        
        /// <summary>
        /// Box 12a Code.
        /// </summary>
        [ImportExportColumnName("12 Code A Prev")]
        [DisplayOrder(25)]
        [ImportExportExampleData("")]
        string _12_code_a_prev_ { get; set; }
        
        /// <summary>
        /// Box 12b Code.
        /// </summary>
        [ImportExportColumnName("12 Code B Prev")]
        [DisplayOrder(26)]
        [ImportExportExampleData("")]
        string _12_code_b_prev_ { get; set; }
        
        /// <summary>
        /// Box 12c Code.
        /// </summary>
        [ImportExportColumnName("12 Code C Prev")]
        [DisplayOrder(27)]
        [ImportExportExampleData("")]
        string _12_code_c_prev_ { get; set; }
        
        /// <summary>
        /// Box 12d Code.
        /// </summary>
        [ImportExportColumnName("12 Code D Prev")]
        [DisplayOrder(28)]
        [ImportExportExampleData("")]
        string _12_code_d_prev_ { get; set; }
        
        /// <summary>
        /// Box 12a Previously reported 12 digit number — value 99999999.99 — Type decimal dollars.
        /// </summary>
        [ImportExportColumnName("12 Prev Amt A")]
        [DisplayOrder(29)]
        [ImportExportExampleData("")]
        decimal? _12_prev_amt_a_ { get; set; }
        
        /// <summary>
        /// Box 12b Previously reported 12 digit number — value 99999999.99 — Type decimal dollars.
        /// </summary>
        [ImportExportColumnName("12 Prev Amt B")]
        [DisplayOrder(30)]
        [ImportExportExampleData("")]
        decimal? _12_prev_amt_b_ { get; set; }
        
        /// <summary>
        /// Box 12c Previously reported 12 digit number — value 99999999.99 — Type decimal dollars.
        /// </summary>
        [ImportExportColumnName("12 Prev Amt C")]
        [DisplayOrder(31)]
        [ImportExportExampleData("")]
        decimal? _12_prev_amt_c_ { get; set; }
        
        /// <summary>
        /// Box 12d Previously reported 12 digit number — value 99999999.99 — Type decimal dollars.
        /// </summary>
        [ImportExportColumnName("12 Prev Amt D")]
        [DisplayOrder(32)]
        [ImportExportExampleData("")]
        decimal? _12_prev_amt_d_ { get; set; }
        
        /// <summary>
        /// Box 15 State ID number.
        /// </summary>
        [ImportExportColumnName("Employers State Id Prev No A")]
        [DisplayOrder(33)]
        [ImportExportExampleData("")]
        [MaxLength(15)]
        string Employers_state_ID_prev_no_a_ { get; set; }
        
        /// <summary>
        /// Box 15 State ID number.
        /// </summary>
        [ImportExportColumnName("Employers State Id Prev No B")]
        [DisplayOrder(34)]
        [ImportExportExampleData("")]
        [MaxLength(15)]
        string Employers_state_ID_prev_no_b_ { get; set; }
        
        /// <summary>
        /// Box 15 State ID number.
        /// </summary>
        [ImportExportColumnName("Employers State Id Corr No A")]
        [DisplayOrder(35)]
        [ImportExportExampleData("")]
        [MaxLength(15)]
        string Employers_state_ID_corr_no_a_ { get; set; }
        
        /// <summary>
        /// Box 15 State ID number.
        /// </summary>
        [ImportExportColumnName("Employers State Id Corr No B")]
        [DisplayOrder(36)]
        [ImportExportExampleData("")]
        [MaxLength(15)]
        string Employers_state_ID_corr_no_b_ { get; set; }
        
        /// <summary>
        /// Box 16 State wages, tips, etc.
        /// </summary>
        [ImportExportColumnName("State Wages Tips Prev A")]
        [DisplayOrder(37)]
        [ImportExportExampleData("")]
        decimal? State_wages_tips_prev_a_ { get; set; }
        
        /// <summary>
        /// Box 16 State wages, tips, etc.
        /// </summary>
        [ImportExportColumnName("State Wages Tips Prev B")]
        [DisplayOrder(38)]
        [ImportExportExampleData("")]
        decimal? State_wages_tips_prev_b_ { get; set; }
        
        /// <summary>
        /// Box 16 State wages, tips, etc.
        /// </summary>
        [ImportExportColumnName("State Wages Tips Corr A")]
        [DisplayOrder(39)]
        [ImportExportExampleData("")]
        decimal? State_wages_tips_corr_a_ { get; set; }
        
        /// <summary>
        /// Box 16 State wages, tips, etc.
        /// </summary>
        [ImportExportColumnName("State Wages Tips Corr B")]
        [DisplayOrder(40)]
        [ImportExportExampleData("")]
        decimal? State_wages_tips_corr_b_ { get; set; }
        
        /// <summary>
        /// Box 17 State income tax.
        /// </summary>
        [ImportExportColumnName("State Income Tax Prev A")]
        [DisplayOrder(41)]
        [ImportExportExampleData("")]
        decimal? State_income_tax_prev_a_ { get; set; }
        
        /// <summary>
        /// Box 17 State income tax.
        /// </summary>
        [ImportExportColumnName("State Income Tax Prev B")]
        [DisplayOrder(42)]
        [ImportExportExampleData("")]
        decimal? State_income_tax_prev_b_ { get; set; }
        
        /// <summary>
        /// Box 17 State income tax.
        /// </summary>
        [ImportExportColumnName("State Income Tax Corr A")]
        [DisplayOrder(43)]
        [ImportExportExampleData("")]
        decimal? State_income_tax_corr_a_ { get; set; }
        
        /// <summary>
        /// Box 17 State income tax.
        /// </summary>
        [ImportExportColumnName("State Income Tax Corr B")]
        [DisplayOrder(44)]
        [ImportExportExampleData("")]
        decimal? State_income_tax_corr_b_ { get; set; }
        
        /// <summary>
        /// Box 18 Local wages, tips, etc.
        /// </summary>
        [ImportExportColumnName("Local Wages Tips Prev A")]
        [DisplayOrder(45)]
        [ImportExportExampleData("")]
        decimal? Local_wages_tips_prev_a_ { get; set; }
        
        /// <summary>
        /// Box 18 Local wages, tips, etc.
        /// </summary>
        [ImportExportColumnName("Local Wages Tips Prev B")]
        [DisplayOrder(46)]
        [ImportExportExampleData("")]
        decimal? Local_wages_tips_prev_b_ { get; set; }
        
        /// <summary>
        /// Box 18 Local wages, tips, etc.
        /// </summary>
        [ImportExportColumnName("Local Wages Tips Corr A")]
        [DisplayOrder(47)]
        [ImportExportExampleData("")]
        decimal? Local_wages_tips_corr_a_ { get; set; }
        
        /// <summary>
        /// Box 18 Local wages, tips, etc.
        /// </summary>
        [ImportExportColumnName("Local Wages Tips Corr B")]
        [DisplayOrder(48)]
        [ImportExportExampleData("")]
        decimal? Local_wages_tips_corr_b_ { get; set; }
        
        /// <summary>
        /// Box 19 Local income tax.
        /// </summary>
        [ImportExportColumnName("Local Income Tax Prev A")]
        [DisplayOrder(49)]
        [ImportExportExampleData("")]
        decimal? Local_income_tax_prev_a_ { get; set; }
        
        /// <summary>
        /// Box 19 Local income tax.
        /// </summary>
        [ImportExportColumnName("Local Income Tax Prev B")]
        [DisplayOrder(50)]
        [ImportExportExampleData("")]
        decimal? Local_income_tax_prev_b_ { get; set; }
        
        /// <summary>
        /// Box 19 Local income tax.
        /// </summary>
        [ImportExportColumnName("Local Income Tax Corr A")]
        [DisplayOrder(51)]
        [ImportExportExampleData("")]
        decimal? Local_income_tax_corr_a_ { get; set; }
        
        /// <summary>
        /// Box 19 Local income tax.
        /// </summary>
        [ImportExportColumnName("Local Income Tax Corr B")]
        [DisplayOrder(52)]
        [ImportExportExampleData("")]
        decimal? Local_income_tax_corr_b_ { get; set; }
        
        /// <summary>
        /// Box 20 Locality — Previously reported name of locality.
        /// </summary>
        [ImportExportColumnName("Locality Name Prev A")]
        [DisplayOrder(53)]
        [ImportExportExampleData("")]
        [MaxLength(15)]
        string Locality_name_prev_a_ { get; set; }
        
        /// <summary>
        /// Box 20 Locality — Previously reported name of locality.
        /// </summary>
        [ImportExportColumnName("Locality Name Prev B")]
        [DisplayOrder(54)]
        [ImportExportExampleData("")]
        [MaxLength(15)]
        string Locality_name_prev_b_ { get; set; }
        
        /// <summary>
        /// Box 20 Locality — Corrected name of locality.
        /// </summary>
        [ImportExportColumnName("Locality Name Corr A")]
        [DisplayOrder(55)]
        [ImportExportExampleData("")]
        [MaxLength(15)]
        string Locality_name_corr_a_ { get; set; }
        
        /// <summary>
        /// Box 20 Locality — Corrected name of locality.
        /// </summary>
        [ImportExportColumnName("Locality Name Corr B")]
        [DisplayOrder(56)]
        [ImportExportExampleData("")]
        [MaxLength(15)]
        string Locality_name_corr_b_ { get; set; }
        
        /// <summary>
        /// Box 14 Other — All other reportable, but uncoded (e.g., State Disability Insurance State and local taxes, union due, uniform cost, meals and lodging, etc.) Also, please enter the uncoded items from Box 12 — Previously reported name of locality, but uncoded (e.g., union dues, uniform payments, health insurance, life insurance, etc.).
        /// </summary>
        [ImportExportColumnName("Other Prev A")]
        [DisplayOrder(57)]
        [ImportExportExampleData("")]
        [MaxLength(25)]
        string Other_prev_a_ { get; set; }
        
        /// <summary>
        /// Box 14 Other — All other reportable, but uncoded (e.g., State Disability Insurance State and local taxes, union due, uniform cost, meals and lodging, etc.) Also, please enter the uncoded items from Box 12 — Previously reported name of locality, but uncoded (e.g., union dues, uniform payments, health insurance, life insurance, etc.).
        /// </summary>
        [ImportExportColumnName("Other Prev B")]
        [DisplayOrder(58)]
        [ImportExportExampleData("")]
        [MaxLength(25)]
        string Other_prev_b_ { get; set; }
        
        /// <summary>
        /// Box 14 Other — All other reportable, but uncoded (e.g., State Disability Insurance State and local taxes, union due, uniform cost, meals and lodging, etc.) Also, please enter the uncoded items from Box 12 — Previously reported name of locality, but uncoded (e.g., union dues, uniform payments, health insurance, life insurance, etc.).
        /// </summary>
        [ImportExportColumnName("Other Prev C")]
        [DisplayOrder(59)]
        [ImportExportExampleData("")]
        [MaxLength(25)]
        string Other_prev_c_ { get; set; }
        
        /// <summary>
        /// Box 14 Other — All other reportable, but uncoded (e.g., State Disability Insurance State and local taxes, union due, uniform cost, meals and lodging, etc.) Also, please enter the uncoded items from Box 12 — Corrected name of locality, but uncoded (e.g., union dues, uniform payments, health insurance, life insurance, etc.).
        /// </summary>
        [ImportExportColumnName("Other Corr A")]
        [DisplayOrder(60)]
        [ImportExportExampleData("")]
        [MaxLength(25)]
        string Other_corr_a_ { get; set; }
        
        /// <summary>
        /// Box 14 Other — All other reportable, but uncoded (e.g., State Disability Insurance State and local taxes, union due, uniform cost, meals and lodging, etc.) Also, please enter the uncoded items from Box 12 — Corrected name of locality, but uncoded (e.g., union dues, uniform payments, health insurance, life insurance, etc.).
        /// </summary>
        [ImportExportColumnName("Other Corr B")]
        [DisplayOrder(61)]
        [ImportExportExampleData("")]
        [MaxLength(25)]
        string Other_corr_b_ { get; set; }
        
        /// <summary>
        /// Box 14 Other — All other reportable, but uncoded (e.g., State Disability Insurance State and local taxes, union due, uniform cost, meals and lodging, etc.) Also, please enter the uncoded items from Box 12 — Corrected name of locality, but uncoded (e.g., union dues, uniform payments, health insurance, life insurance, etc.).
        /// </summary>
        [ImportExportColumnName("Other Corr C")]
        [DisplayOrder(62)]
        [ImportExportExampleData("")]
        [MaxLength(25)]
        string Other_corr_c_ { get; set; }
        
        /// <summary>
        /// Box 14 Other — Previously reported number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in.
        /// </summary>
        [ImportExportColumnName("Other Amt Prev A")]
        [DisplayOrder(63)]
        [ImportExportExampleData("")]
        decimal? Other_amt_prev_a_ { get; set; }
        
        /// <summary>
        /// Box 14 Other — Previously reported number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in.
        /// </summary>
        [ImportExportColumnName("Other Amt Prev B")]
        [DisplayOrder(64)]
        [ImportExportExampleData("")]
        decimal? Other_amt_prev_b_ { get; set; }
        
        /// <summary>
        /// Box 14 Other — Previously reported number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in.
        /// </summary>
        [ImportExportColumnName("Other Amt Prev C")]
        [DisplayOrder(65)]
        [ImportExportExampleData("")]
        decimal? Other_amt_prev_c_ { get; set; }
        
        /// <summary>
        /// Box 14 Other — Corrected number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in.
        /// </summary>
        [ImportExportColumnName("Other Amt Corr A")]
        [DisplayOrder(66)]
        [ImportExportExampleData("")]
        decimal? Other_amt_corr_a_ { get; set; }
        
        /// <summary>
        /// Box 14 Other — Corrected number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in.
        /// </summary>
        [ImportExportColumnName("Other Amt Corr B")]
        [DisplayOrder(67)]
        [ImportExportExampleData("")]
        decimal? Other_amt_corr_b_ { get; set; }
        
        /// <summary>
        /// Box 14 Other — Corrected number — value 12345678.23 — Type decimal dollars $(32767) to negative $(32768) — Write from the 4th character to the 26th character. Make sure the comma "," signs are written in.
        /// </summary>
        [ImportExportColumnName("Other Amt Corr C")]
        [DisplayOrder(68)]
        [ImportExportExampleData("")]
        decimal? Other_amt_corr_c_ { get; set; }
        
        /// <summary>
        /// Only select this box if you need to correct the Social security number. Select box when corrected SSN is different from the previously filed SSN. 1 = YES.
        /// </summary>
        [ImportExportColumnName("Corrected Ssn")]
        [DisplayOrder(69)]
        [ImportExportExampleData("")]
        bool?  Corrected_SSN_ { get; set; }
        
        /// <summary>
        /// Statutory employee — Previously reported. Select box if it was reported previously. 1 = YES.
        /// </summary>
        [ImportExportColumnName("Statutory Employee Prev")]
        [DisplayOrder(70)]
        [ImportExportExampleData("")]
        bool? Statutory_employee_prev_ { get; set; }
        
        /// <summary>
        /// Retirement plan — Previously reported. Select box if it was reported previously. 1 = YES.
        /// </summary>
        [ImportExportColumnName("Retirement Plan Prev")]
        [DisplayOrder(71)]
        [ImportExportExampleData("")]
        bool? Retirement_plan_prev_ { get; set; }
        
        /// <summary>
        /// Thirdparty sick pay — Previously reported. Select box if it was reported previously. 1 = YES.
        /// </summary>
        [ImportExportColumnName("Thirdparty Sick Pay Prev")]
        [DisplayOrder(72)]
        [ImportExportExampleData("")]
        bool? Thirdparty_sick_pay_prev_ { get; set; }
        
        /// <summary>
        /// Statutory employee — Corrected. Select box if it is correct. 1 = YES.
        /// </summary>
        [ImportExportColumnName("Statutory Employee Corr")]
        [DisplayOrder(73)]
        [ImportExportExampleData("")]
        bool? Statutory_employee_corr_ { get; set; }
        
        /// <summary>
        /// Retirement plan — Corrected. Select box if it is correct. 1 = YES.
        /// </summary>
        [ImportExportColumnName("Retirement Plan Corr")]
        [DisplayOrder(74)]
        [ImportExportExampleData("")]
        bool? Retirement_plan_corr_ { get; set; }
        
        /// <summary>
        /// Thirdparty sick pay — Corrected. Select box if it is correct. 1 = YES.
        /// </summary>
        [ImportExportColumnName("Thirdparty Sick Pay Corr")]
        [DisplayOrder(75)]
        [ImportExportExampleData("")]
        bool? Thirdparty_sick_pay_corr_ { get; set; }
        
        /// <summary>
        /// Box 12 Corrected amount  — Previously reported or, if a new code, corrected number — value 12 digit number — Type decimal dollars.
        /// </summary>
        [ImportExportColumnName("12 Corr Amt A")]
        [DisplayOrder(76)]
        [ImportExportExampleData("")]
        decimal? _12_corr_amt_a_ { get; set; }
        
        /// <summary>
        /// Box 12 Corrected amount  — Previously reported or, if a new code, corrected number — value 12 digit number — Type decimal dollars.
        /// </summary>
        [ImportExportColumnName("12 Corr Amt B")]
        [DisplayOrder(77)]
        [ImportExportExampleData("")]
        decimal? _12_corr_amt_b_ { get; set; }
        
        /// <summary>
        /// Box 12 Corrected amount  — Previously reported or, if a new code, corrected number — value 12 digit number — Type decimal dollars.
        /// </summary>
        [ImportExportColumnName("12 Corr Amt C")]
        [DisplayOrder(78)]
        [ImportExportExampleData("")]
        decimal? _12_corr_amt_c_ { get; set; }
        
        /// <summary>
        /// Box 12 Corrected amount  — Previously reported or, if a new code, corrected number — value 12 digit number — Type decimal dollars.
        /// </summary>
        [ImportExportColumnName("12 Corr Amt D")]
        [DisplayOrder(79)]
        [ImportExportExampleData("")]
        decimal? _12_corr_amt_d_ { get; set; }
        
        /// <summary>
        /// Box 12a Previously reported or corrected code if a new code
        /// </summary>
        [ImportExportColumnName("12 Code A Corr")]
        [DisplayOrder(80)]
        [ImportExportExampleData("")]
        string _12_code_a_corr_ { get; set; }
        
        /// <summary>
        /// Box 12b Previously reported or corrected code if a new code
        /// </summary>
        [ImportExportColumnName("12 Code B Corr")]
        [DisplayOrder(81)]
        [ImportExportExampleData("")]
        string _12_code_b_corr_ { get; set; }
        
        /// <summary>
        /// Box 12c Previously reported or corrected code if a new code
        /// </summary>
        [ImportExportColumnName("12 Code C Corr")]
        [DisplayOrder(82)]
        [ImportExportExampleData("")]
        string _12_code_c_corr_ { get; set; }
        
        /// <summary>
        /// Box 12d Previously reported or corrected code if a new code
        /// </summary>
        [ImportExportColumnName("12 Code D Corr")]
        [DisplayOrder(83)]
        [ImportExportExampleData("")]
        string _12_code_d_corr_ { get; set; }
        
        /// <summary>
        /// First name is shown on the form previously filed.  If the corrected SSN field is checked, the Employee previous name is the name that is in the SSA database.
        /// </summary>
        [ImportExportColumnName("Employees First")]
        [DisplayOrder(84)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string Employees_first_ { get; set; }
        
        /// <summary>
        /// First name is shown on the form previously filed.  If the corrected SSN field is checked, the Employee previous name is the name that is in the SSA database.
        /// </summary>
        [ImportExportColumnName("Employees Prev Name")]
        [DisplayOrder(85)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string Employees_prev_name_ { get; set; }
        
        /// <summary>
        /// Middle initial is shown on the form previously filed.  If the corrected SSN field is checked, the Employee previous initial is the name that is in the SSA database.
        /// </summary>
        [ImportExportColumnName("Initiat")]
        [DisplayOrder(86)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string Initiat_ { get; set; }
        
        /// <summary>
        /// Last name is shown on the form previously filed.  If the corrected SSN field is checked, the Employee previous last name is the name that is in the SSA database.
        /// </summary>
        [ImportExportColumnName("Employees Last")]
        [DisplayOrder(87)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string Employees_last_ { get; set; }
        
        /// <summary>
        /// Suffix is shown on the form previously filed.  If the corrected SSN field is checked, the Employee previous suffix is the name that is in the SSA database.
        /// </summary>
        [ImportExportColumnName("Suff")]
        [DisplayOrder(88)]
        [ImportExportExampleData("")]
        [MaxLength(25)]
        string Suff_ { get; set; }
        
        /// <summary>
        /// Middle initial is shown only if the corrected SSN field is checked.  The middle initial previously reported is the middle initial that was listed on the form previously filed and not the middle initial that is in the SSA database.
        /// </summary>
        [ImportExportColumnName("Prev Initiat")]
        [DisplayOrder(89)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string Prev_Initiat_ { get; set; }
        
        /// <summary>
        /// Last name is shown only if the corrected SSN field is checked.  The last name previously reported is the name that was listed on the form previously filed and not the number that is in the SSA database.
        /// </summary>
        [ImportExportColumnName("Employees Prev Last")]
        [DisplayOrder(90)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string Employees_prev_last_ { get; set; }
        
        /// <summary>
        /// Employee’s previously reported suffix shown only if the corrected SSN field is checked.  The previously reported suffix is the name that was listed on the form previously filed and not the name that is in the SSA database.
        /// </summary>
        [ImportExportColumnName("Prev Suff")]
        [DisplayOrder(91)]
        [ImportExportExampleData("")]
        [MaxLength(25)]
        string Prev_suff_ { get; set; }
        
        /// <summary>
        /// Employer's City  name, If entering a US Address, this is the ONLY filed you have to enter for the City. 
        /// </summary>
        [ImportExportColumnName("Employers City")]
        [DisplayOrder(92)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(60)]
        string Employers_city_ { get; set; }
        
        /// <summary>
        /// Employer's State name, If entering a US Address, this is the ONLY filed you have to enter for the State. 
        /// </summary>
        [ImportExportColumnName("Employers State")]
        [DisplayOrder(93)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(25)]
        string Employers_state_ { get; set; }
        
        /// <summary>
        /// Employer's Zip Code  name, If entering a US Address, this is the ONLY filed you have to enter for the Zip Code. 
        /// </summary>
        [ImportExportColumnName("Employers Code")]
        [DisplayOrder(94)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(15)]
        string Employers_code_ { get; set; }
        
        /// <summary>
        /// Employee's City  
        /// </summary>
        [ImportExportColumnName("Employees City")]
        [DisplayOrder(95)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(60)]
        string Employees_city_ { get; set; }
        
        /// <summary>
        /// Employee's State  
        /// </summary>
        [ImportExportColumnName("Employees State")]
        [DisplayOrder(96)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(25)]
        string Employees_state_ { get; set; }
        
        /// <summary>
        /// Employee's Country 
        /// </summary>
        [ImportExportColumnName("Employees Country")]
        [DisplayOrder(97)]
        [ImportExportExampleData("")]
        [MaxLength(100)]
        string Employees_country_ { get; set; }
        
        /// <summary>
        /// Employee's Zipcode 
        /// </summary>
        [ImportExportColumnName("Employees Code")]
        [DisplayOrder(98)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(15)]
        string Employees_code_ { get; set; }
        
        /// <summary>
        /// Employer Phone 
        /// </summary>
        [ImportExportColumnName("Employers Phone")]
        [DisplayOrder(99)]
        [ImportExportExampleData("")]
        [MaxLength(25)]
        string Employers_phone_ { get; set; }
        
        /// <summary>
        /// Employee Phone 
        /// </summary>
        [ImportExportColumnName("Employees Phone")]
        [DisplayOrder(100)]
        [ImportExportExampleData("")]
        [MaxLength(25)]
        string Employees_phone_ { get; set; }
        
        /// <summary>
        /// Kind Of payer 
        /// </summary>
        [ImportExportColumnName("Kind Of Payer")]
        [DisplayOrder(101)]
        [ImportExportExampleData("")]
        [Required]
        string Kind_of_Payer_ { get; set; }
        
        /// <summary>
        /// Kind Of Employer 
        /// </summary>
        [ImportExportColumnName("Kind Of Employer")]
        [DisplayOrder(102)]
        [ImportExportExampleData("")]
        [Required]
        string Kind_of_Employer_ { get; set; }

        /// <summary>
        /// Employers City, State and Zip Code
        /// </summary>
        [ImportExportColumnName("Employers City State Zip")]
        [DisplayOrder(103)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(70)]
        string Employers_City_State_Zip_ { get; }

        /// <summary>
        /// Employees City, State and Zip Code
        /// </summary>
        [ImportExportColumnName("Employees City State Zip")]
        [DisplayOrder(104)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(70)]
        string Employees_City_State_Zip_ { get; }

        /// <summary>
        /// Employers Email
        /// </summary>
        [ImportExportColumnName("Employers Email")]
        [DisplayOrder(105)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string Employers_email_ { get; set; }

        /// <summary>
        /// Employees Email
        /// </summary>
        [ImportExportColumnName("Employees Email")]
        [DisplayOrder(106)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string Employees_email_ { get; set; }

        /// <summary>
        /// Employers Address Line 1
        /// </summary>
        [ImportExportColumnName("Employers Address1")]
        [DisplayOrder(107)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(250)]
        string Employers_address1_ { get; set; }

        /// <summary>
        /// Employers Address Line 2
        /// </summary>
        [ImportExportColumnName("Employers Address2")]
        [DisplayOrder(108)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string Employers_address2_ { get; set; }

        /// <summary>
        /// Employees Address Line 1
        /// </summary>
        [ImportExportColumnName("Employees Address1")]
        [DisplayOrder(109)]
        [ImportExportExampleData("")]
        [Required]
        [MaxLength(250)]
        string Employees_address1_ { get; set; }

        /// <summary>
        /// Employees Address Line 2
        /// </summary>
        [ImportExportColumnName("Employees Address2")]
        [DisplayOrder(110)]
        [ImportExportExampleData("")]
        [MaxLength(250)]
        string Employees_address2_ { get; set; }
        /// <summary>
        /// Box 15 State Previously reported abbreviation of state
        /// </summary>
        [ImportExportColumnName("State Prev A")]
        [DisplayOrder(111)]
        [ImportExportExampleData("")]
        string State_prev_a_ { get; set; }

        /// <summary>
        /// Box 15 State Corrected abbreviation of state
        /// </summary>
        [ImportExportColumnName("State Corr A")]
        [DisplayOrder(112)]
        [ImportExportExampleData("")]
        string State_corr_a_ { get; set; }

        /// <summary>
        /// Box 15 State Previously reported abbreviation of state
        /// </summary>
        [ImportExportColumnName("State Prev B")]
        [DisplayOrder(113)]
        [ImportExportExampleData("")]
        string State_prev_b_ { get; set; }

        /// <summary>
        /// Box 15 State Corrected abbreviation of state
        /// </summary>
        [ImportExportColumnName("State Corr B")]
        [DisplayOrder(114)]
        [ImportExportExampleData("")]
        string State_corr_b_ { get; set; }
    }
}
