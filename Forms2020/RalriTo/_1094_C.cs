/*
 * Holds the values of a 2020 1094-C transmittal record, checks them against a set of filing rules,
 * and turns them into named field data. Every string property limits its length on both read and
 * write, and a few also upper-case. As a result, values reaching validation, the payer interface
 * and ToFieldData have all been shaped the same way. Validate clears the shared error list, adds
 * required-field results for the employer, then calls FormValidation, whose cross-field rules
 * append failures through ValidateTrue. It then groups all failures by field and builds a
 * JSON-style string with per-field messages, payer and recipient flags, and a form-wide message
 * list. ToFieldData emits each value under its property name plus a trailing #, reading through
 * the same getters.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using RalriTo.Forms2020;
using DorbeVo;
using DorbeVo.Forms2020;
using FireFormPDF;

namespace RalriTo.Forms2020
{
    /// <summary>
    /// Tagged as the 2020 form of type 1094-C, marked as a data object, and linked to
    /// _1094_C_DatabaseOperations through DataOperationClass. Besides the form interfaces, it
    /// implements IFireFormPayer explicitly further down, mapping that interface's payer members
    /// onto the employer fields, and it satisfies IFormValidation through Validate.
    /// </summary>
    [FormYear(2020)]
    [FormTypeAttribute("1094-C")]
    [DataObject]
    [DataOperationClass(typeof(_1094_C_DatabaseOperations))]
    public class _1094_C : IForm1094C, IId, IFormValidation, IFireFormPayer
    {
        /// <summary>
        /// Backing stores for the string properties below. Each is read and written through its
        /// property, which applies the length limit on both paths. Code that reads the property
        /// therefore never sees a value longer than the limit, even if a backing field were
        /// assigned directly.
        /// </summary>
        private string _Employer_identification_number_;
        private string _ALE_Name_;
        private string _ALE_Address_;
        private string _ALE_Address_2;
        private string _ALE_City_;
        private string _State_province_;
        private string _ALE_zipcode_;
        private string _ALE_Country_;
        private string _ALE_Phone_Number_;
        private string _ALE_Email_;
        private string _Contact_Name_;
        private string _Contact_Name_First_Name_;
        private string _Contact_Middle_Initial_;
        private string _Contact_Last_Name_;
        private string _Contact_Suffix_;
        private string _Contact_telephone_number_;
        private string _Designated_Name_;
        private string _Designated_EIN_;
        private string _Designated_Address_;
        private string _Designated_Govt_Entity_City_Town_;
        private string _Designated_Govt_Entity_State_Province_;
        private string _Designated_Govt_Entity_Country_code_;
        private string _ZIP_code_;
        private string _Govt_Entity_First_name_;
        private string _Govt_Entity_Middle_name_;
        private string _Govt_Entity_Last_name_;
        private string _Govt_Entity_Sufix_;
        private string _Designated_Contact_phone_;
        private string _Number_forms_transmittal_;
        private string _Total_forms_on_behalf_;
        /// <summary>
        /// Thirty name and EIN pairs numbered 36 through 65, one pair per Part IV row.
        /// FormValidation tests every pair and names each one by its exact spelling in its error
        /// field lists.
        /// </summary>
        private string _Other_Name36_1_;
        private string _Other_EIN_36_;
        private string _Other_Name37_1_;
        private string _Other_EIN_37_;
        private string _Other_Name38_1_;
        private string _Other_EIN_38_;
        private string _Other_Name39_1_;
        private string _Other_EIN_39_;
        private string _Other_Name40_1_;
        private string _Other_EIN_40_;
        private string _Other_Name41_1_;
        private string _Other_EIN_41_;
        private string _Other_Name42_1_;
        private string _Other_EIN_42_;
        private string _Other_Name43_1_;
        private string _Other_EIN_43_;
        private string _Other_Name44_1_;
        private string _Other_EIN_44_;
        private string _Other_Name45_1_;
        private string _Other_EIN_45_;
        private string _Other_Name46_1_;
        private string _Other_EIN_46_;
        private string _Other_Name47_1_;
        private string _Other_EIN_47_;
        private string _Other_Name48_1_;
        private string _Other_EIN_48_;
        private string _Other_Name49_1_;
        private string _Other_EIN_49_;
        private string _Other_Name50_1_;
        private string _Other_EIN_50_;
        private string _Other_Name51_1_;
        private string _Other_EIN_51_;
        private string _Other_Name52_1_;
        private string _Other_EIN_52_;
        private string _Other_Name53_1_;
        private string _Other_EIN_53_;
        private string _Other_Name54_1_;
        private string _Other_EIN_54_;
        private string _Other_Name55_1_;
        private string _Other_EIN_55_;
        private string _Other_Name56_1_;
        private string _Other_EIN_56_;
        private string _Other_Name57_1_;
        private string _Other_EIN_57_;
        private string _Other_Name58_1_;
        private string _Other_EIN_58_;
        private string _Other_Name59_1_;
        private string _Other_EIN_59_;
        private string _Other_Name60_1_;
        private string _Other_EIN_60_;
        private string _Other_Name61_1_;
        private string _Other_EIN_61_;
        private string _Other_Name62_1_;
        private string _Other_EIN_62_;
        private string _Other_Name63_1_;
        private string _Other_EIN_63_;
        private string _Other_Name64_1_;
        private string _Other_EIN_64_;
        private string _Other_Name65_1_;
        private string _Other_EIN_65_;

        /// <summary>
        /// Empty array, so StateFilingList always yields an empty list for this form.
        /// </summary>
        private static readonly string[] StateFiling = new string[0];

        /// <summary>
        /// Returns a fresh list built from the static array on each call, so a caller that adds to
        /// the result does not change what the next caller receives.
        /// </summary>
        public List<string> StateFilingList() => new List<string>(StateFiling);
        /// <summary>
        /// Record key. Validate passes it into the ValidationResult so a result can be matched back
        /// to this form.
        /// </summary>
        public long Id { get; set; }
        /// <summary>
        /// Getter and setter both pass the value through Truncate with the same limit of 11, so
        /// stored and returned values agree. A null value stays null because of the
        /// null-conditional operator. The EIN pattern rule at the end of FormValidation and
        /// IFireFormPayer.TinNumber both read this property.
        /// </summary>
        public string Employer_identification_number_ { get => _Employer_identification_number_?.Truncate(11); set => _Employer_identification_number_ = value?.Truncate(11); }
        public string ALE_Name_ { get => _ALE_Name_?.Truncate(250); set => _ALE_Name_ = value?.Truncate(250); }
        public string ALE_Address_ { get => _ALE_Address_?.Truncate(250); set => _ALE_Address_ = value?.Truncate(250); }
        public string ALE_Address_2 { get => _ALE_Address_2?.Truncate(250); set => _ALE_Address_2 = value?.Truncate(250); }
        public string ALE_City_ { get => _ALE_City_?.Truncate(60); set => _ALE_City_ = value?.Truncate(60); }
        /// <summary>
        /// Limited to 25 and then upper-cased on both paths. With a null value the whole chain
        /// short-circuits and null is stored, so ToUpper is never reached. For example, setting
        /// "tx" stores and returns "TX", which is the value Payer_States and IsRequired see in
        /// Validate.
        /// </summary>
        public string State_province_ { get => _State_province_?.Truncate(25).ToUpper(); set => _State_province_ = value?.Truncate(25).ToUpper(); }
        public string ALE_zipcode_ { get => _ALE_zipcode_?.Truncate(15); set => _ALE_zipcode_ = value?.Truncate(15); }
        /// <summary>
        /// Country is upper-cased after limiting to 100, like State_province_. The designated
        /// entity's state and country below are only limited, not upper-cased, so a value set there
        /// keeps its case.
        /// </summary>
        public string ALE_Country_ { get => _ALE_Country_?.Truncate(100).ToUpper(); set => _ALE_Country_ = value?.Truncate(100).ToUpper(); }
        public string ALE_Phone_Number_ { get => _ALE_Phone_Number_?.Truncate(25); set => _ALE_Phone_Number_ = value?.Truncate(25); }
        public string ALE_Email_ { get => _ALE_Email_?.Truncate(250); set => _ALE_Email_ = value?.Truncate(250); }
        /// <summary>
        /// Contact_Name_ has its own limit of 80 and is separate from the four name parts below.
        /// The Box 7 rule and Contact_First_Middle_Last_Suffix_ read the parts, not this property.
        /// </summary>
        public string Contact_Name_ { get => _Contact_Name_?.Truncate(80); set => _Contact_Name_ = value?.Truncate(80); }
        /// <summary>
        /// Contact name parts are each limited to 20. FormValidation requires first and last to be
        /// given together, and the combined contact name is built from all four.
        /// </summary>
        public string Contact_Name_First_Name_ { get => _Contact_Name_First_Name_?.Truncate(20); set => _Contact_Name_First_Name_ = value?.Truncate(20); }
        public string Contact_Middle_Initial_ { get => _Contact_Middle_Initial_?.Truncate(20); set => _Contact_Middle_Initial_ = value?.Truncate(20); }
        public string Contact_Last_Name_ { get => _Contact_Last_Name_?.Truncate(20); set => _Contact_Last_Name_ = value?.Truncate(20); }
        public string Contact_Suffix_ { get => _Contact_Suffix_?.Truncate(20); set => _Contact_Suffix_ = value?.Truncate(20); }
        public string Contact_telephone_number_ { get => _Contact_telephone_number_?.Truncate(25); set => _Contact_telephone_number_ = value?.Truncate(25); }
        public string Designated_Name_ { get => _Designated_Name_?.Truncate(250); set => _Designated_Name_ = value?.Truncate(250); }
        /// <summary>
        /// The designated entity EIN uses the same limit of 11 as the employer EIN, while the Part
        /// IV EINs further down are limited to 10.
        /// </summary>
        public string Designated_EIN_ { get => _Designated_EIN_?.Truncate(11); set => _Designated_EIN_ = value?.Truncate(11); }
        public string Designated_Address_ { get => _Designated_Address_?.Truncate(250); set => _Designated_Address_ = value?.Truncate(250); }
        public string Designated_Govt_Entity_City_Town_ { get => _Designated_Govt_Entity_City_Town_?.Truncate(60); set => _Designated_Govt_Entity_City_Town_ = value?.Truncate(60); }
        /// <summary>
        /// Checked in FormValidation together with Designated_Govt_Entity_Country_code_ through
        /// Validators.ValidRecipientState, but only when both values are non-empty.
        /// </summary>
        public string Designated_Govt_Entity_State_Province_ { get => _Designated_Govt_Entity_State_Province_?.Truncate(25); set => _Designated_Govt_Entity_State_Province_ = value?.Truncate(25); }
        public string Designated_Govt_Entity_Country_code_ { get => _Designated_Govt_Entity_Country_code_?.Truncate(100); set => _Designated_Govt_Entity_Country_code_ = value?.Truncate(100); }
        /// <summary>
        /// Belongs with the designated entity fields and is limited to 16, unlike the employer's
        /// ALE_zipcode_ at 15.
        /// </summary>
        public string ZIP_code_ { get => _ZIP_code_?.Truncate(16); set => _ZIP_code_ = value?.Truncate(16); }
        public string Govt_Entity_First_name_ { get => _Govt_Entity_First_name_?.Truncate(20); set => _Govt_Entity_First_name_ = value?.Truncate(20); }
        public string Govt_Entity_Middle_name_ { get => _Govt_Entity_Middle_name_?.Truncate(20); set => _Govt_Entity_Middle_name_ = value?.Truncate(20); }
        public string Govt_Entity_Last_name_ { get => _Govt_Entity_Last_name_?.Truncate(20); set => _Govt_Entity_Last_name_ = value?.Truncate(20); }
        public string Govt_Entity_Sufix_ { get => _Govt_Entity_Sufix_?.Truncate(10); set => _Govt_Entity_Sufix_ = value?.Truncate(10); }
        public string Designated_Contact_phone_ { get => _Designated_Contact_phone_?.Truncate(16); set => _Designated_Contact_phone_ = value?.Truncate(16); }
        /// <summary>
        /// Kept as a string limited to 10 characters rather than a number. The only rule on it is
        /// that it must not be empty, so its content is not checked for digits in this class.
        /// </summary>
        public string Number_forms_transmittal_ { get => _Number_forms_transmittal_?.Truncate(10); set => _Number_forms_transmittal_ = value?.Truncate(10); }
        public bool? Authoritative_ { get; set; }
        /// <summary>
        /// Required by FormValidation only when Authoritative_ is true, and must be empty when it
        /// is not.
        /// </summary>
        public string Total_forms_on_behalf_ { get => _Total_forms_on_behalf_?.Truncate(10); set => _Total_forms_on_behalf_ = value?.Truncate(10); }
        public bool? ALE_member_of_AggALE_Group_Yes_ { get; set; }
        public bool? ALE_member_of_AggALE_Group_No_ { get; set; }
        /// <summary>
        /// Offer-method flags. The 98 percent flag is the one FormValidation reads to require the
        /// FTE count column to be blank. The qualifying flag only counts as Part II data in the
        /// Authoritative_ rule.
        /// </summary>
        public bool? Qualifying_Offer_Method_ { get; set; }
        public bool? _98_Offer_Method_ { get; set; }
        /// <summary>
        /// Row 23 covers all twelve months at once. If either MEC flag here is true, every monthly
        /// Jan to Dec value must be blank. Row 23's own counts and indicator are not part of that
        /// check.
        /// </summary>
        public bool? _12Month_MEC_Yes_ { get; set; }
        public bool? _12Month_MEC_No_ { get; set; }
        /// <summary>
        /// Counts are nullable ints, and FormValidation only asks whether each one is empty through
        /// IsEmpty&lt;int&gt;. No range or size is checked in this class.
        /// </summary>
        public int? _12Months_ALE_Member_FTE_Cnt_ { get; set; }
        public int? _12Months_Total_Employee_Cnt_ { get; set; }
        public bool? _12Months_Aggregated_Group_Ind_ { get; set; }
        /// <summary>
        /// Each month from Jan to Dec repeats the same five members: MEC offer Yes, MEC offer No,
        /// member FTE count, total employee count and aggregated-group indicator, mirroring row 23.
        /// </summary>
        public bool? Jan_MEC_Offer_Yes_ { get; set; }
        public bool? Jan_MEC_Offer_No_ { get; set; }
        public int? Jan_ALE_Member_FTE_Cnt_ { get; set; }
        public int? Jan_Total_Employee_Cnt_ { get; set; }
        public bool? Jan_Aggregated_Group_Ind_ { get; set; }
        public bool? Feb_MEC_Offer_Yes_ { get; set; }
        public bool? Feb_MEC_Offer_No_ { get; set; }
        public int? Feb_ALE_Member_FTE_Cnt_ { get; set; }
        public int? Feb_Total_Employee_Cnt_ { get; set; }
        public bool? Feb_Aggregated_Group_Ind_ { get; set; }
        public bool? Mar_MEC_Offer_Yes_ { get; set; }
        public bool? Mar_MEC_Offer_No_ { get; set; }
        public int? Mar_ALE_Member_FTE_Cnt_ { get; set; }
        public int? Mar_Total_Employee_Cnt_ { get; set; }
        public bool? Mar_Aggregated_Group_Ind_ { get; set; }
        public bool? Apr_MEC_Offer_Yes_ { get; set; }
        public bool? Apr_MEC_Offer_No_ { get; set; }
        public int? Apr_ALE_Member_FTE_Cnt_ { get; set; }
        public int? Apr_Total_Employee_Cnt_ { get; set; }
        /// <summary>
        /// The April indicator's name ends in _1. The quoted field lists in FormValidation and the
        /// ToFieldData entry use that exact spelling, so renaming the property means updating those
        /// string literals, which the compiler does not check.
        /// </summary>
        public bool? Apr_Aggregated_Group_Ind_1 { get; set; }
        public bool? May_MEC_Offer_Yes_ { get; set; }
        public bool? May_MEC_Offer_No_ { get; set; }
        public int? May_ALE_Member_FTE_Cnt_ { get; set; }
        public int? May_Total_Employee_Cnt_ { get; set; }
        public bool? May_Aggregated_Group_Ind_ { get; set; }
        /// <summary>
        /// June's MEC flags are spelled June_ while its counts and indicator use Jun_. The quoted
        /// field lists in FormValidation repeat both spellings, so they must change together with
        /// the property names.
        /// </summary>
        public bool? June_MEC_Offer_Yes_ { get; set; }
        public bool? June_MEC_Offer_No_ { get; set; }
        public int? Jun_ALE_Member_FTE_Cnt_ { get; set; }
        public int? Jun_Total_Employee_Cnt_ { get; set; }
        public bool? Jun_Aggregated_Group_Ind_ { get; set; }
        public bool? Jul_MEC_Offer_Yes_ { get; set; }
        public bool? Jul_MEC_Offer_No_ { get; set; }
        public int? Jul_ALE_Member_FTE_Cnt_ { get; set; }
        public int? Jul_Total_Employee_Cnt_ { get; set; }
        public bool? Jul_Aggregated_Group_Ind_ { get; set; }
        public bool? Aug_MEC_Offer_Yes_ { get; set; }
        public bool? Aug_MEC_Offer_No_ { get; set; }
        public int? Aug_ALE_Member_FTE_Cnt_ { get; set; }
        public int? Aug_Total_Employee_Cnt_ { get; set; }
        /// <summary>
        /// Same _1 suffix as April. The quoted names in FormValidation and the ToFieldData entry
        /// depend on it.
        /// </summary>
        public bool? Aug_Aggregated_Group_Ind_1 { get; set; }
        public bool? Sept_MEC_Offer_Yes_ { get; set; }
        public bool? Sept_MEC_Offer_No_ { get; set; }
        public int? Sept_ALE_Member_FTE_Cnt_ { get; set; }
        public int? Sept_Total_Employee_Cnt_ { get; set; }
        public bool? Sept_Aggregated_Group_Ind_ { get; set; }
        public bool? Oct_MEC_Offer_Yes_ { get; set; }
        public bool? Oct_MEC_Offer_No_ { get; set; }
        public int? Oct_ALE_Member_FTE_Cnt_ { get; set; }
        public int? Oct_Total_Employee_Cnt_ { get; set; }
        public bool? Oct_Aggregated_Group_Ind_ { get; set; }
        public bool? Nov_MEC_Offer_Yes_ { get; set; }
        public bool? Nov_MEC_Offer_No_ { get; set; }
        public int? Nov_ALE_Member_FTE_Cnt_ { get; set; }
        public int? Nov_Total_Employee_Cnt_ { get; set; }
        public bool? Nov_Aggregated_Group_Ind_ { get; set; }
        public bool? Dec_MEC_Offer_Yes_ { get; set; }
        public bool? Dec_MEC_Offer_No_ { get; set; }
        public int? Dec_ALE_Member_FTE_Cnt_ { get; set; }
        public int? Dec_Total_Employee_Cnt_ { get; set; }
        public bool? Dec_Aggregated_Group_Ind_ { get; set; }
        /// <summary>
        /// Part IV names are limited to 75 and EINs to 10 on both read and write. The pairs are not
        /// checked one by one; FormValidation only asks whether any of the thirty names or EINs is
        /// non-empty.
        /// </summary>
        public string Other_Name36_1_ { get => _Other_Name36_1_?.Truncate(75); set => _Other_Name36_1_ = value?.Truncate(75); }
        public string Other_EIN_36_ { get => _Other_EIN_36_?.Truncate(10); set => _Other_EIN_36_ = value?.Truncate(10); }
        public string Other_Name37_1_ { get => _Other_Name37_1_?.Truncate(75); set => _Other_Name37_1_ = value?.Truncate(75); }
        public string Other_EIN_37_ { get => _Other_EIN_37_?.Truncate(10); set => _Other_EIN_37_ = value?.Truncate(10); }
        public string Other_Name38_1_ { get => _Other_Name38_1_?.Truncate(75); set => _Other_Name38_1_ = value?.Truncate(75); }
        public string Other_EIN_38_ { get => _Other_EIN_38_?.Truncate(10); set => _Other_EIN_38_ = value?.Truncate(10); }
        public string Other_Name39_1_ { get => _Other_Name39_1_?.Truncate(75); set => _Other_Name39_1_ = value?.Truncate(75); }
        public string Other_EIN_39_ { get => _Other_EIN_39_?.Truncate(10); set => _Other_EIN_39_ = value?.Truncate(10); }
        public string Other_Name40_1_ { get => _Other_Name40_1_?.Truncate(75); set => _Other_Name40_1_ = value?.Truncate(75); }
        public string Other_EIN_40_ { get => _Other_EIN_40_?.Truncate(10); set => _Other_EIN_40_ = value?.Truncate(10); }
        public string Other_Name41_1_ { get => _Other_Name41_1_?.Truncate(75); set => _Other_Name41_1_ = value?.Truncate(75); }
        public string Other_EIN_41_ { get => _Other_EIN_41_?.Truncate(10); set => _Other_EIN_41_ = value?.Truncate(10); }
        public string Other_Name42_1_ { get => _Other_Name42_1_?.Truncate(75); set => _Other_Name42_1_ = value?.Truncate(75); }
        public string Other_EIN_42_ { get => _Other_EIN_42_?.Truncate(10); set => _Other_EIN_42_ = value?.Truncate(10); }
        public string Other_Name43_1_ { get => _Other_Name43_1_?.Truncate(75); set => _Other_Name43_1_ = value?.Truncate(75); }
        public string Other_EIN_43_ { get => _Other_EIN_43_?.Truncate(10); set => _Other_EIN_43_ = value?.Truncate(10); }
        public string Other_Name44_1_ { get => _Other_Name44_1_?.Truncate(75); set => _Other_Name44_1_ = value?.Truncate(75); }
        public string Other_EIN_44_ { get => _Other_EIN_44_?.Truncate(10); set => _Other_EIN_44_ = value?.Truncate(10); }
        public string Other_Name45_1_ { get => _Other_Name45_1_?.Truncate(75); set => _Other_Name45_1_ = value?.Truncate(75); }
        public string Other_EIN_45_ { get => _Other_EIN_45_?.Truncate(10); set => _Other_EIN_45_ = value?.Truncate(10); }
        public string Other_Name46_1_ { get => _Other_Name46_1_?.Truncate(75); set => _Other_Name46_1_ = value?.Truncate(75); }
        public string Other_EIN_46_ { get => _Other_EIN_46_?.Truncate(10); set => _Other_EIN_46_ = value?.Truncate(10); }
        public string Other_Name47_1_ { get => _Other_Name47_1_?.Truncate(75); set => _Other_Name47_1_ = value?.Truncate(75); }
        public string Other_EIN_47_ { get => _Other_EIN_47_?.Truncate(10); set => _Other_EIN_47_ = value?.Truncate(10); }
        public string Other_Name48_1_ { get => _Other_Name48_1_?.Truncate(75); set => _Other_Name48_1_ = value?.Truncate(75); }
        public string Other_EIN_48_ { get => _Other_EIN_48_?.Truncate(10); set => _Other_EIN_48_ = value?.Truncate(10); }
        public string Other_Name49_1_ { get => _Other_Name49_1_?.Truncate(75); set => _Other_Name49_1_ = value?.Truncate(75); }
        public string Other_EIN_49_ { get => _Other_EIN_49_?.Truncate(10); set => _Other_EIN_49_ = value?.Truncate(10); }
        public string Other_Name50_1_ { get => _Other_Name50_1_?.Truncate(75); set => _Other_Name50_1_ = value?.Truncate(75); }
        public string Other_EIN_50_ { get => _Other_EIN_50_?.Truncate(10); set => _Other_EIN_50_ = value?.Truncate(10); }
        public string Other_Name51_1_ { get => _Other_Name51_1_?.Truncate(75); set => _Other_Name51_1_ = value?.Truncate(75); }
        public string Other_EIN_51_ { get => _Other_EIN_51_?.Truncate(10); set => _Other_EIN_51_ = value?.Truncate(10); }
        public string Other_Name52_1_ { get => _Other_Name52_1_?.Truncate(75); set => _Other_Name52_1_ = value?.Truncate(75); }
        public string Other_EIN_52_ { get => _Other_EIN_52_?.Truncate(10); set => _Other_EIN_52_ = value?.Truncate(10); }
        public string Other_Name53_1_ { get => _Other_Name53_1_?.Truncate(75); set => _Other_Name53_1_ = value?.Truncate(75); }
        public string Other_EIN_53_ { get => _Other_EIN_53_?.Truncate(10); set => _Other_EIN_53_ = value?.Truncate(10); }
        public string Other_Name54_1_ { get => _Other_Name54_1_?.Truncate(75); set => _Other_Name54_1_ = value?.Truncate(75); }
        public string Other_EIN_54_ { get => _Other_EIN_54_?.Truncate(10); set => _Other_EIN_54_ = value?.Truncate(10); }
        public string Other_Name55_1_ { get => _Other_Name55_1_?.Truncate(75); set => _Other_Name55_1_ = value?.Truncate(75); }
        public string Other_EIN_55_ { get => _Other_EIN_55_?.Truncate(10); set => _Other_EIN_55_ = value?.Truncate(10); }
        public string Other_Name56_1_ { get => _Other_Name56_1_?.Truncate(75); set => _Other_Name56_1_ = value?.Truncate(75); }
        public string Other_EIN_56_ { get => _Other_EIN_56_?.Truncate(10); set => _Other_EIN_56_ = value?.Truncate(10); }
        public string Other_Name57_1_ { get => _Other_Name57_1_?.Truncate(75); set => _Other_Name57_1_ = value?.Truncate(75); }
        public string Other_EIN_57_ { get => _Other_EIN_57_?.Truncate(10); set => _Other_EIN_57_ = value?.Truncate(10); }
        public string Other_Name58_1_ { get => _Other_Name58_1_?.Truncate(75); set => _Other_Name58_1_ = value?.Truncate(75); }
        public string Other_EIN_58_ { get => _Other_EIN_58_?.Truncate(10); set => _Other_EIN_58_ = value?.Truncate(10); }
        public string Other_Name59_1_ { get => _Other_Name59_1_?.Truncate(75); set => _Other_Name59_1_ = value?.Truncate(75); }
        public string Other_EIN_59_ { get => _Other_EIN_59_?.Truncate(10); set => _Other_EIN_59_ = value?.Truncate(10); }
        public string Other_Name60_1_ { get => _Other_Name60_1_?.Truncate(75); set => _Other_Name60_1_ = value?.Truncate(75); }
        public string Other_EIN_60_ { get => _Other_EIN_60_?.Truncate(10); set => _Other_EIN_60_ = value?.Truncate(10); }
        public string Other_Name61_1_ { get => _Other_Name61_1_?.Truncate(75); set => _Other_Name61_1_ = value?.Truncate(75); }
        public string Other_EIN_61_ { get => _Other_EIN_61_?.Truncate(10); set => _Other_EIN_61_ = value?.Truncate(10); }
        public string Other_Name62_1_ { get => _Other_Name62_1_?.Truncate(75); set => _Other_Name62_1_ = value?.Truncate(75); }
        public string Other_EIN_62_ { get => _Other_EIN_62_?.Truncate(10); set => _Other_EIN_62_ = value?.Truncate(10); }
        public string Other_Name63_1_ { get => _Other_Name63_1_?.Truncate(75); set => _Other_Name63_1_ = value?.Truncate(75); }
        public string Other_EIN_63_ { get => _Other_EIN_63_?.Truncate(10); set => _Other_EIN_63_ = value?.Truncate(10); }
        public string Other_Name64_1_ { get => _Other_Name64_1_?.Truncate(75); set => _Other_Name64_1_ = value?.Truncate(75); }
        public string Other_EIN_64_ { get => _Other_EIN_64_?.Truncate(10); set => _Other_EIN_64_ = value?.Truncate(10); }
        public string Other_Name65_1_ { get => _Other_Name65_1_?.Truncate(75); set => _Other_Name65_1_ = value?.Truncate(75); }
        public string Other_EIN_65_ { get => _Other_EIN_65_?.Truncate(10); set => _Other_EIN_65_ = value?.Truncate(10); }

        /// <summary>
        /// Computed on every read from the current city, state, zip and country getters, so it
        /// reflects the limits and upper-casing already applied. It has no setter, and ToFieldData
        /// emits it as its own field. The joined text comes from
        /// CityStateZipCountryFormatter.Format.
        /// </summary>
        public string ALE_city_state_country_zip_
        {
            get
            {
                var f = new CityStateZipCountryFormatter();
                f.City = ALE_City_;
                f.State = State_province_;
                f.Zip = ALE_zipcode_;
                f.Country = ALE_Country_;
                return f.Format();
            }
        }
        /// <summary>
        /// Corrected flag. No rule in FormValidation reads it, and ToFieldData emits it after the
        /// Part IV pairs.
        /// </summary>
        public bool? Corrected_ { get; set; }

        /// <summary>
        /// Builds the Box 7 contact name on every read from the four limited name parts.
        /// Contact_Name_ is not one of its inputs.
        /// </summary>
        public string Contact_First_Middle_Last_Suffix_
        {
            get
            {
                var f = new FullNameFormatter();
                f.First = Contact_Name_First_Name_;
                f.Middle = Contact_Middle_Initial_;
                f.Last = Contact_Last_Name_;
                f.Suffix = Contact_Suffix_;
                return f.Format();
            }
        }

        /// <summary>
        /// Joins the two employer street lines through FullStreetAddressFormatter. Both inputs have
        /// already been limited to 250 by their getters.
        /// </summary>
        public string ALE_Combined_Address_
        {
            get
            {
                var f = new FullStreetAddressFormatter();
                f.Street2 = ALE_Address_2;
                f.Street1 = ALE_Address_;
                return f.Format();
            }
        }

        #region Not Generated

        /// <summary>
        /// Explicit IFireFormPayer members forward to the employer properties, so values written
        /// through the interface get the same limits and upper-casing as direct writes. For
        /// example, setting State to "ca" through the interface stores "CA" in _State_province_.
        /// These are the same ten properties that Validate records in _payerFields.
        /// </summary>
        string IFireFormPayer.TinNumber { get => Employer_identification_number_; set => Employer_identification_number_ = value; }
        string IFireFormPayer.Name { get => ALE_Name_; set => ALE_Name_ = value; }
        string IFireFormPayer.StreetAddress { get => ALE_Address_; set => ALE_Address_ = value; }
        string IFireFormPayer.StreetAddress2 { get => ALE_Address_2; set => ALE_Address_2 = value; }
        string IFireFormPayer.City { get => ALE_City_; set => ALE_City_ = value; }
        string IFireFormPayer.State { get => State_province_; set => State_province_ = value; }
        string IFireFormPayer.PostalCode { get => ALE_zipcode_; set => ALE_zipcode_ = value; }
        string IFireFormPayer.Country { get => ALE_Country_; set => ALE_Country_ = value; }
        string IFireFormPayer.PhoneNumber { get => ALE_Phone_Number_; set => ALE_Phone_Number_ = value; }
        string IFireFormPayer.Email { get => ALE_Email_; set => ALE_Email_ = value; }

        /// <summary>
        /// Runs every check and returns one ValidationResult carrying Id, an overall validity flag
        /// and a JSON-style message string. Required-field results for the employer come first,
        /// FormValidation appends the cross-field rules, and then the failures in _formErrors are
        /// grouped per field. A form with no failures yields IsValid true and the string "{  }",
        /// since the joined fragment list is empty.
        /// </summary>
        public ValidationResult Validate()
        {
            // Clearing first means each call reflects only the current values. Without it,
            // failures from an earlier call would be reported again.
            _formErrors.Clear();
            // Whatever Validators returns is added as is; only entries whose IsValid is false are
            // reported further down. Each employer field name is also recorded in _payerFields, so
            // a failure on it later sets isPayerValid to false.
            _formErrors.Add(Validators.IsRequired(Employer_identification_number_, nameof(Employer_identification_number_)));
            _payerFields.Add(nameof(Employer_identification_number_));
            _formErrors.Add(Validators.IsRequired(ALE_Name_, nameof(ALE_Name_)));
            // ALE_Name_ gets two checks, IsRequired and Payer_Name. If both fail, their messages
            // are merged under the one field name.
            _formErrors.Add(Validators.Payer_Name(ALE_Name_, nameof(ALE_Name_)));
            _payerFields.Add(nameof(ALE_Name_));
            // Address, second address line, country, phone and email are recorded as payer fields
            // but are not checked in this method.
            _payerFields.Add(nameof(ALE_Address_));
            _payerFields.Add(nameof(ALE_Address_2));
            _formErrors.Add(Validators.IsRequired(ALE_City_, nameof(ALE_City_)));
            _payerFields.Add(nameof(ALE_City_));
            // State is checked by Payer_States before IsRequired. Both results land under
            // State_province_, and duplicate messages are dropped when they are merged.
            _formErrors.Add(Validators.Payer_States(State_province_, nameof(State_province_)));
            _formErrors.Add(Validators.IsRequired(State_province_, nameof(State_province_)));
            _payerFields.Add(nameof(State_province_));
            _formErrors.Add(Validators.IsRequired(ALE_zipcode_, nameof(ALE_zipcode_)));
            _payerFields.Add(nameof(ALE_zipcode_));
            _payerFields.Add(nameof(ALE_Country_));
            _payerFields.Add(nameof(ALE_Phone_Number_));
            _payerFields.Add(nameof(ALE_Email_));
            // Runs after the employer checks so its failures join the same _formErrors list. It
            // must run before the grouping, which reads the list once.
            FormValidation();
            // IsValid turns false as soon as any field has a failure. The payer and recipient
            // flags turn false only when a failing field is in the matching set.
            var IsValid = true;
            var IsPayerValid = true;
            var IsRecipientValid = true;
            // validations collects the "key":"value" fragments in order. errors gathers each
            // distinct message across all fields for the form-wide entry.
            List<string> validations = new List<string>();
            HashSet<string> errors = new HashSet<string>();
            // Keeps only failures and groups them by Field. LINQ GroupBy yields groups in the
            // order each field first appears, so the fragments follow the order in which the
            // checks ran. A ValidateTrue rule that names many fields contributes one group per
            // field, each with the same message.
            var groupedErrors = _formErrors
                .Where(q => q.IsValid == false)
                .GroupBy(
                    q => q.Field,
                    (key, g) => new
                    {
                        field = key,
                        validators = g.ToList(),
                    });
            // One pass per failing field builds its fragment and updates the three flags.
            foreach(var item in groupedErrors)
            {
                // Any group at all means some check failed, so the overall flag is false.
                IsValid = false;
                // A list with a Contains check keeps each message once per field while preserving
                // the order in which failures were added.
                var uniqueValidatorMessages = new List<string>();
                foreach (var valid in item.validators)
                {
                    if (!uniqueValidatorMessages.Contains(valid.Message))
                    {
                        uniqueValidatorMessages.Add(valid.Message);
                    }
                    // Added for every failure, not just unique ones; the HashSet keeps a single
                    // copy for the form-wide entry.
                    errors.Add(valid.Message);
                }
                var combinedValidatorMessages = string.Join("|", uniqueValidatorMessages);
                // Membership is tested by the field name string, so only a failure reported under
                // one of the recorded payer names clears IsPayerValid.
                if (_payerFields.Contains(item.field))
                {
                    IsPayerValid = false;
                }
                // The recipient flag works the same way against _recipientFields.
                if (_recipientFields.Contains(item.field))
                {
                    IsRecipientValid = false;
                }
                // Field name and messages are placed inside double quotes as they are, giving
                // entries such as "ALE_City_":"message".
                validations.Add($"\"{item.field}\":\"{combinedValidatorMessages}\"");
            }
            // Payer and recipient keys are written only when false; a missing key means no failing
            // field fell in that set.
            if (!IsPayerValid)
            {
                validations.Add($"\"isPayerValid\":\"false\"");
            }
            if (!IsRecipientValid)
            {
                validations.Add($"\"isRecipientValid\":\"false\"");
            }
            // All distinct messages are joined with a pipe. The result is empty when there were no
            // failures, in which case the form key is left out.
            var errorString = string.Join("|", errors);
            if(errorString.Length > 0)
            {
                validations.Add($"\"form\":\"{errorString}\"");
            }
            // Wraps the fragments in braces, separated by comma and space. If only the EIN pattern
            // rule fails with message m, the result is { "Employer_identification_number_":"m",
            // "isPayerValid":"false", "form":"m" }.
            var json = "{ " + string.Join(", ", validations) + " }";
            return new ValidationResult(Id, IsValid, json);
        }

        /// <summary>
        /// Cross-field rules. Each ValidateTrue call passes a condition describing the failing
        /// case, the message, and every field that should carry it. The first rule, on the next
        /// line, fails Designated_Govt_Entity_State_Province_ only when that state and the country
        /// code are both non-empty and ValidRecipientState rejects the pair. An empty state or
        /// country skips it.
        /// </summary>
        private void FormValidation()
{ValidateTrue(!Designated_Govt_Entity_State_Province_.IsEmpty() && !Designated_Govt_Entity_Country_code_.IsEmpty() && !Validators.ValidRecipientState(Designated_Govt_Entity_Country_code_, Designated_Govt_Entity_State_Province_),"Please enter a valid state in Box  13.","Designated_Govt_Entity_State_Province_");
// && binds tighter than ||, so this fails when exactly one of first and last name is given. First
// given with last empty fails, both empty passes, and both given passes. The failure is recorded
// on both fields.
ValidateTrue(!Contact_Name_First_Name_.IsEmpty() && Contact_Last_Name_.IsEmpty()
 || Contact_Name_First_Name_.IsEmpty() 
 && !Contact_Last_Name_.IsEmpty(),"If you enter a Person to contact in Box 7, you must enter both First and Last name.","Contact_Name_First_Name_","Contact_Last_Name_");
ValidateTrue(!Authoritative_.IsTrue() && (!(Total_forms_on_behalf_.IsEmpty()
&& !ALE_member_of_AggALE_Group_Yes_.IsTrue() && !ALE_member_of_AggALE_Group_No_.IsTrue() && !Qualifying_Offer_Method_.IsTrue() && !_98_Offer_Method_.IsTrue() && !_12Month_MEC_Yes_.IsTrue() && !_12Month_MEC_No_.IsTrue() 
&& _12Months_ALE_Member_FTE_Cnt_.IsEmpty<int>() && _12Months_Total_Employee_Cnt_.IsEmpty<int>() 
&& !_12Months_Aggregated_Group_Ind_.IsTrue() && !Jan_MEC_Offer_Yes_.IsTrue() && !Jan_MEC_Offer_No_.IsTrue() 
&& Jan_ALE_Member_FTE_Cnt_.IsEmpty<int>() 
&& Jan_Total_Employee_Cnt_.IsEmpty<int>() 
&& !Jan_Aggregated_Group_Ind_.IsTrue() && !Feb_MEC_Offer_Yes_.IsTrue() 
&& !Feb_MEC_Offer_No_.IsTrue() 
&& Feb_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Feb_Total_Employee_Cnt_.IsEmpty<int>() && !Feb_Aggregated_Group_Ind_.IsTrue()
 && !Mar_MEC_Offer_Yes_.IsTrue() && !Mar_MEC_Offer_No_.IsTrue() && Mar_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Mar_Total_Employee_Cnt_.IsEmpty<int>() && !Mar_Aggregated_Group_Ind_.IsTrue() 
 && !Apr_MEC_Offer_Yes_.IsTrue() && !Apr_MEC_Offer_No_.IsTrue() && Apr_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Apr_Total_Employee_Cnt_.IsEmpty<int>() && !Apr_Aggregated_Group_Ind_1.IsTrue() 
 && !May_MEC_Offer_Yes_.IsTrue() && !May_MEC_Offer_No_.IsTrue() && May_ALE_Member_FTE_Cnt_.IsEmpty<int>() && May_Total_Employee_Cnt_.IsEmpty<int>() 
 && !May_Aggregated_Group_Ind_.IsTrue() && !June_MEC_Offer_Yes_.IsTrue() && !June_MEC_Offer_No_.IsTrue() 
 && Jun_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Jun_Total_Employee_Cnt_.IsEmpty<int>() && !Jun_Aggregated_Group_Ind_.IsTrue() 
 && !Jul_MEC_Offer_Yes_.IsTrue() && !Jul_MEC_Offer_No_.IsTrue() && Jul_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Jul_Total_Employee_Cnt_.IsEmpty<int>() 
 && !Jul_Aggregated_Group_Ind_.IsTrue() && !Aug_MEC_Offer_Yes_.IsTrue() && !Aug_MEC_Offer_No_.IsTrue() 
 && Aug_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Aug_Total_Employee_Cnt_.IsEmpty<int>() && !Aug_Aggregated_Group_Ind_1.IsTrue() && 
!Sept_MEC_Offer_Yes_.IsTrue() && !Sept_MEC_Offer_No_.IsTrue() && Sept_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Sept_Total_Employee_Cnt_.IsEmpty<int>() && !Sept_Aggregated_Group_Ind_.IsTrue() && 
!Oct_MEC_Offer_Yes_.IsTrue() && !Oct_MEC_Offer_No_.IsTrue() && Oct_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Oct_Total_Employee_Cnt_.IsEmpty<int>() && !Oct_Aggregated_Group_Ind_.IsTrue() && 
!Nov_MEC_Offer_Yes_.IsTrue() && !Nov_MEC_Offer_No_.IsTrue() && Nov_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Nov_Total_Employee_Cnt_.IsEmpty<int>() && !Nov_Aggregated_Group_Ind_.IsTrue() 
&& !Dec_MEC_Offer_Yes_.IsTrue() && !Dec_MEC_Offer_No_.IsTrue() && Dec_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Dec_Total_Employee_Cnt_.IsEmpty<int>() 
&& !Dec_Aggregated_Group_Ind_.IsTrue()
 && Other_Name36_1_.IsEmpty() && Other_EIN_36_.IsEmpty() 
 && Other_Name37_1_.IsEmpty() && Other_EIN_37_.IsEmpty() && Other_Name38_1_.IsEmpty() 
 && Other_EIN_38_.IsEmpty() && Other_Name39_1_.IsEmpty() && Other_EIN_39_.IsEmpty() 
 && Other_Name40_1_.IsEmpty() && Other_EIN_40_.IsEmpty() && Other_Name41_1_.IsEmpty() 
 && Other_EIN_41_.IsEmpty() && Other_Name42_1_.IsEmpty() && Other_EIN_42_.IsEmpty() 
 && Other_Name43_1_.IsEmpty() && Other_EIN_43_.IsEmpty() && Other_Name44_1_.IsEmpty() 
 && Other_EIN_44_.IsEmpty() && Other_Name45_1_.IsEmpty() && Other_EIN_45_.IsEmpty()
 && Other_Name46_1_.IsEmpty() && Other_EIN_46_.IsEmpty() && Other_Name47_1_.IsEmpty() 
 && Other_EIN_47_.IsEmpty() && Other_Name48_1_.IsEmpty() && Other_EIN_48_.IsEmpty() 
 && Other_Name49_1_.IsEmpty() && Other_EIN_49_.IsEmpty() && Other_Name50_1_.IsEmpty() 
 && Other_EIN_50_.IsEmpty() && Other_Name51_1_.IsEmpty() && Other_EIN_51_.IsEmpty() 
 && Other_Name52_1_.IsEmpty() && Other_EIN_52_.IsEmpty() && Other_Name53_1_.IsEmpty() 
 && Other_EIN_53_.IsEmpty() && Other_Name54_1_.IsEmpty() && Other_EIN_54_.IsEmpty() 
 && Other_Name55_1_.IsEmpty() && Other_EIN_55_.IsEmpty() && Other_Name56_1_.IsEmpty() 
 && Other_EIN_56_.IsEmpty() && Other_Name57_1_.IsEmpty() && Other_EIN_57_.IsEmpty() 
 && Other_Name58_1_.IsEmpty() && Other_EIN_58_.IsEmpty() && Other_Name59_1_.IsEmpty() 
 && Other_EIN_59_.IsEmpty() && Other_Name60_1_.IsEmpty() && Other_EIN_60_.IsEmpty() 
 && Other_Name61_1_.IsEmpty() && Other_EIN_61_.IsEmpty() && Other_Name62_1_.IsEmpty() 
 && Other_EIN_62_.IsEmpty() && Other_Name63_1_.IsEmpty() && Other_EIN_63_.IsEmpty() 
 && Other_Name64_1_.IsEmpty() && Other_EIN_64_.IsEmpty()) || (
!Other_Name65_1_.IsEmpty() ||
!Other_EIN_65_.IsEmpty())),"If Box 19 is not checked, parts II, III, and IV must be blank."
,"Authoritative_","Total_forms_on_behalf_","ALE_member_of_AggALE_Group_Yes_","ALE_member_of_AggALE_Group_No_","Qualifying_Offer_Method_",
"_98_Offer_Method_","_12Month_MEC_Yes_","_12Month_MEC_No_","_12Months_ALE_Member_FTE_Cnt_","_12Months_Total_Employee_Cnt_","_12Months_Aggregated_Group_Ind_"
,"Jan_MEC_Offer_Yes_","Feb_MEC_Offer_Yes_","Mar_MEC_Offer_Yes_","Apr_MEC_Offer_Yes_","May_MEC_Offer_Yes_","June_MEC_Offer_Yes_",
"Jul_MEC_Offer_Yes_","Aug_MEC_Offer_Yes_","Sept_MEC_Offer_Yes_","Oct_MEC_Offer_Yes_","Nov_MEC_Offer_Yes_","Dec_MEC_Offer_Yes_",
"Jan_MEC_Offer_No_","Feb_MEC_Offer_No_","Mar_MEC_Offer_No_","Apr_MEC_Offer_No_","May_MEC_Offer_No_","June_MEC_Offer_No_",
"Jul_MEC_Offer_No_","Aug_MEC_Offer_No_","Sept_MEC_Offer_No_","Oct_MEC_Offer_No_","Nov_MEC_Offer_No_","Dec_MEC_Offer_No_",
"Jan_ALE_Member_FTE_Cnt_","Feb_ALE_Member_FTE_Cnt_","Mar_ALE_Member_FTE_Cnt_","Apr_ALE_Member_FTE_Cnt_","May_ALE_Member_FTE_Cnt_","Jun_ALE_Member_FTE_Cnt_",
"Jul_ALE_Member_FTE_Cnt_","Aug_ALE_Member_FTE_Cnt_","Sept_ALE_Member_FTE_Cnt_","Oct_ALE_Member_FTE_Cnt_",
"Nov_ALE_Member_FTE_Cnt_","Dec_ALE_Member_FTE_Cnt_",
"Jan_Total_Employee_Cnt_","Feb_Total_Employee_Cnt_","Mar_Total_Employee_Cnt_","Apr_Total_Employee_Cnt_","May_Total_Employee_Cnt_",
"Jun_Total_Employee_Cnt_","Jul_Total_Employee_Cnt_","Aug_Total_Employee_Cnt_","Sept_Total_Employee_Cnt_",
"Oct_Total_Employee_Cnt_","Nov_Total_Employee_Cnt_","Dec_Total_Employee_Cnt_",
"Jan_Aggregated_Group_Ind_","Feb_Aggregated_Group_Ind_","Mar_Aggregated_Group_Ind_","Apr_Aggregated_Group_Ind_1","May_Aggregated_Group_Ind_",
"Jun_Aggregated_Group_Ind_","Jul_Aggregated_Group_Ind_","Aug_Aggregated_Group_Ind_1","Sept_Aggregated_Group_Ind_","Oct_Aggregated_Group_Ind_",
"Nov_Aggregated_Group_Ind_","Dec_Aggregated_Group_Ind_","Other_Name36_1_","Other_Name37_1_","Other_Name38_1_","Other_Name39_1_","Other_Name40_1_",
"Other_Name41_1_","Other_Name42_1_","Other_Name43_1_","Other_Name44_1_","Other_Name45_1_","Other_Name46_1_","Other_Name47_1_","Other_Name48_1_",
"Other_Name49_1_","Other_Name50_1_","Other_Name51_1_","Other_Name52_1_","Other_Name53_1_","Other_Name54_1_","Other_Name55_1_","Other_Name56_1_",
"Other_Name57_1_","Other_Name58_1_","Other_Name59_1_","Other_Name60_1_","Other_Name61_1_","Other_Name62_1_","Other_Name63_1_","Other_Name64_1_",
"Other_Name65_1_",
"Other_EIN_36_","Other_EIN_37_","Other_EIN_38_","Other_EIN_39_","Other_EIN_40_","Other_EIN_41_","Other_EIN_42_","Other_EIN_43_","Other_EIN_44_",
"Other_EIN_45_","Other_EIN_46_","Other_EIN_47_","Other_EIN_48_","Other_EIN_49_","Other_EIN_50_","Other_EIN_51_","Other_EIN_52_","Other_EIN_53_",
"Other_EIN_54_","Other_EIN_55_","Other_EIN_56_","Other_EIN_57_","Other_EIN_58_","Other_EIN_59_","Other_EIN_60_","Other_EIN_61_","Other_EIN_62_",
"Other_EIN_63_","Other_EIN_64_","Other_EIN_65_"
);
// Number_forms_transmittal_ must be non-empty regardless of any other box.
ValidateTrue(Number_forms_transmittal_.IsEmpty(),"Total number of 1095-C forms is required in Box 18.","Number_forms_transmittal_");
ValidateTrue(Authoritative_.IsTrue() && Total_forms_on_behalf_.IsEmpty(),"Line 20 - Total number of 1095-C forms filed is required if you  have  checked Line 19.","Authoritative_","Total_forms_on_behalf_");
// With Authoritative_ true, at least one Part III value must be filled: any row 23 value or any
// monthly MEC flag, count or indicator. Authoritative_ true with only Dec_Total_Employee_Cnt_ set
// passes. Authoritative_ true with all of Part III blank fails on Authoritative_ and on each Part
// III field.
ValidateTrue(Authoritative_.IsTrue() && !(_12Month_MEC_Yes_.IsTrue() || _12Month_MEC_No_.IsTrue() || !_12Months_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !_12Months_Total_Employee_Cnt_.IsEmpty<int>() || _12Months_Aggregated_Group_Ind_.IsTrue()
 || Jan_MEC_Offer_Yes_.IsTrue() || Jan_MEC_Offer_No_.IsTrue() || !Jan_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Jan_Total_Employee_Cnt_.IsEmpty<int>() || Jan_Aggregated_Group_Ind_.IsTrue() 
 || Feb_MEC_Offer_Yes_.IsTrue() || Feb_MEC_Offer_No_.IsTrue() || !Feb_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Feb_Total_Employee_Cnt_.IsEmpty<int>() || Feb_Aggregated_Group_Ind_.IsTrue() 
 || Mar_MEC_Offer_Yes_.IsTrue() || Mar_MEC_Offer_No_.IsTrue() || !Mar_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Mar_Total_Employee_Cnt_.IsEmpty<int>() || Mar_Aggregated_Group_Ind_.IsTrue() 
 || Apr_MEC_Offer_Yes_.IsTrue() || Apr_MEC_Offer_No_.IsTrue() || !Apr_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Apr_Total_Employee_Cnt_.IsEmpty<int>() || Apr_Aggregated_Group_Ind_1.IsTrue() 
 || May_MEC_Offer_Yes_.IsTrue() || May_MEC_Offer_No_.IsTrue() || !May_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !May_Total_Employee_Cnt_.IsEmpty<int>() || May_Aggregated_Group_Ind_.IsTrue() 
 || June_MEC_Offer_Yes_.IsTrue() || June_MEC_Offer_No_.IsTrue() || !Jun_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Jun_Total_Employee_Cnt_.IsEmpty<int>() || Jun_Aggregated_Group_Ind_.IsTrue() 
 || Jul_MEC_Offer_Yes_.IsTrue() || Jul_MEC_Offer_No_.IsTrue() || !Jul_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Jul_Total_Employee_Cnt_.IsEmpty<int>() || Jul_Aggregated_Group_Ind_.IsTrue() 
 || Aug_MEC_Offer_Yes_.IsTrue() || Aug_MEC_Offer_No_.IsTrue() || !Aug_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Aug_Total_Employee_Cnt_.IsEmpty<int>() || Aug_Aggregated_Group_Ind_1.IsTrue() 
 || Sept_MEC_Offer_Yes_.IsTrue() || Sept_MEC_Offer_No_.IsTrue() || !Sept_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Sept_Total_Employee_Cnt_.IsEmpty<int>() || Sept_Aggregated_Group_Ind_.IsTrue() 
 || Oct_MEC_Offer_Yes_.IsTrue() || Oct_MEC_Offer_No_.IsTrue() || !Oct_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Oct_Total_Employee_Cnt_.IsEmpty<int>() || Oct_Aggregated_Group_Ind_.IsTrue() 
 || Nov_MEC_Offer_Yes_.IsTrue() || Nov_MEC_Offer_No_.IsTrue() || !Nov_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Nov_Total_Employee_Cnt_.IsEmpty<int>() || Nov_Aggregated_Group_Ind_.IsTrue() 
 || Dec_MEC_Offer_Yes_.IsTrue() || Dec_MEC_Offer_No_.IsTrue() || !Dec_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Dec_Total_Employee_Cnt_.IsEmpty<int>() || Dec_Aggregated_Group_Ind_.IsTrue()),
"You must complete either row 23 \'All 12 months\' or at least one of  rows  24 to 35 in Part III when you have Line 19 true.","Authoritative_","_12Month_MEC_Yes_","_12Month_MEC_No_","_12Months_ALE_Member_FTE_Cnt_","_12Months_Total_Employee_Cnt_","_12Months_Aggregated_Group_Ind_",
"Jan_MEC_Offer_Yes_","Feb_MEC_Offer_Yes_","Mar_MEC_Offer_Yes_","Apr_MEC_Offer_Yes_","May_MEC_Offer_Yes_","June_MEC_Offer_Yes_","Jul_MEC_Offer_Yes_",
"Aug_MEC_Offer_Yes_","Sept_MEC_Offer_Yes_","Oct_MEC_Offer_Yes_","Nov_MEC_Offer_Yes_","Dec_MEC_Offer_Yes_","Jan_MEC_Offer_No_","Feb_MEC_Offer_No_","Mar_MEC_Offer_No_","Apr_MEC_Offer_No_","May_MEC_Offer_No_","June_MEC_Offer_No_","Jul_MEC_Offer_No_",
"Aug_MEC_Offer_No_","Sept_MEC_Offer_No_","Oct_MEC_Offer_No_","Nov_MEC_Offer_No_","Dec_MEC_Offer_No_","Jan_ALE_Member_FTE_Cnt_","Feb_ALE_Member_FTE_Cnt_","Mar_ALE_Member_FTE_Cnt_","Apr_ALE_Member_FTE_Cnt_","May_ALE_Member_FTE_Cnt_",
"Jun_ALE_Member_FTE_Cnt_","Jul_ALE_Member_FTE_Cnt_","Aug_ALE_Member_FTE_Cnt_","Sept_ALE_Member_FTE_Cnt_","Oct_ALE_Member_FTE_Cnt_","Nov_ALE_Member_FTE_Cnt_",
"Dec_ALE_Member_FTE_Cnt_","Jan_Total_Employee_Cnt_","Feb_Total_Employee_Cnt_","Mar_Total_Employee_Cnt_","Apr_Total_Employee_Cnt_","May_Total_Employee_Cnt_",
"Jun_Total_Employee_Cnt_","Jul_Total_Employee_Cnt_","Aug_Total_Employee_Cnt_","Sept_Total_Employee_Cnt_","Oct_Total_Employee_Cnt_","Nov_Total_Employee_Cnt_",
"Dec_Total_Employee_Cnt_","Jan_Aggregated_Group_Ind_","Feb_Aggregated_Group_Ind_","Mar_Aggregated_Group_Ind_","Apr_Aggregated_Group_Ind_1","May_Aggregated_Group_Ind_",
"Jun_Aggregated_Group_Ind_","Jul_Aggregated_Group_Ind_","Aug_Aggregated_Group_Ind_1","Sept_Aggregated_Group_Ind_",
"Oct_Aggregated_Group_Ind_","Nov_Aggregated_Group_Ind_","Dec_Aggregated_Group_Ind_"
);
// When the 98 percent offer method is true, every member FTE count from row 23 and Jan to Dec must
// be empty. Total employee counts are not part of this rule. _98_Offer_Method_ true with
// Mar_ALE_Member_FTE_Cnt_ set fails on the flag and all thirteen FTE fields.
ValidateTrue(_98_Offer_Method_.IsTrue() && !(
_12Months_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Jan_ALE_Member_FTE_Cnt_.IsEmpty<int>() && 
Feb_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Mar_ALE_Member_FTE_Cnt_.IsEmpty<int>() && 
Apr_ALE_Member_FTE_Cnt_.IsEmpty<int>() && May_ALE_Member_FTE_Cnt_.IsEmpty<int>() && 
Jun_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Jul_ALE_Member_FTE_Cnt_.IsEmpty<int>() && 
Aug_ALE_Member_FTE_Cnt_.IsEmpty<int>()  && Sept_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Oct_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Nov_ALE_Member_FTE_Cnt_.IsEmpty<int>() && Dec_ALE_Member_FTE_Cnt_.IsEmpty<int>()),"23b - 35b must be blank when 22b - 98% Offer Method is true.","_98_Offer_Method_","_12Months_ALE_Member_FTE_Cnt_","Jan_ALE_Member_FTE_Cnt_","Feb_ALE_Member_FTE_Cnt_","Mar_ALE_Member_FTE_Cnt_","Apr_ALE_Member_FTE_Cnt_","May_ALE_Member_FTE_Cnt_","Jun_ALE_Member_FTE_Cnt_","Jul_ALE_Member_FTE_Cnt_","Aug_ALE_Member_FTE_Cnt_","Sept_ALE_Member_FTE_Cnt_","Oct_ALE_Member_FTE_Cnt_","Nov_ALE_Member_FTE_Cnt_","Dec_ALE_Member_FTE_Cnt_");
ValidateTrue(ALE_member_of_AggALE_Group_Yes_.IsTrue() && !(
_12Months_Aggregated_Group_Ind_.IsTrue() || Jan_Aggregated_Group_Ind_.IsTrue()||Feb_Aggregated_Group_Ind_.IsTrue()|| Mar_Aggregated_Group_Ind_.IsTrue()
|| Apr_Aggregated_Group_Ind_1.IsTrue()||May_Aggregated_Group_Ind_.IsTrue()|| Jun_Aggregated_Group_Ind_.IsTrue()|| Jul_Aggregated_Group_Ind_.IsTrue()
|| Aug_Aggregated_Group_Ind_1.IsTrue()|| Sept_Aggregated_Group_Ind_.IsTrue()|| Oct_Aggregated_Group_Ind_.IsTrue()|| Nov_Aggregated_Group_Ind_.IsTrue()
|| Dec_Aggregated_Group_Ind_.IsTrue()|| !(
Other_Name36_1_.IsEmpty() && Other_EIN_36_.IsEmpty() && Other_Name37_1_.IsEmpty() 
&& Other_EIN_37_.IsEmpty() && Other_Name38_1_.IsEmpty() && Other_EIN_38_.IsEmpty() 
&& Other_Name39_1_.IsEmpty() && Other_EIN_39_.IsEmpty() && Other_Name40_1_.IsEmpty() 
&& Other_EIN_40_.IsEmpty() && Other_Name41_1_.IsEmpty() && Other_EIN_41_.IsEmpty() 
&& Other_Name42_1_.IsEmpty() && Other_EIN_42_.IsEmpty() && Other_Name43_1_.IsEmpty() 
&& Other_EIN_43_.IsEmpty() && Other_Name44_1_.IsEmpty() && Other_EIN_44_.IsEmpty() 
&& Other_Name45_1_.IsEmpty() && Other_EIN_45_.IsEmpty() && Other_Name46_1_.IsEmpty() 
&& Other_EIN_46_.IsEmpty() && Other_Name47_1_.IsEmpty() && Other_EIN_47_.IsEmpty() 
&& Other_Name48_1_.IsEmpty() && Other_EIN_48_.IsEmpty() && Other_Name49_1_.IsEmpty() 
&& Other_EIN_49_.IsEmpty() && Other_Name50_1_.IsEmpty() && Other_EIN_50_.IsEmpty() 
&& Other_Name51_1_.IsEmpty() && Other_EIN_51_.IsEmpty() && Other_Name52_1_.IsEmpty() 
&& Other_EIN_52_.IsEmpty() && Other_Name53_1_.IsEmpty() && Other_EIN_53_.IsEmpty() 
&& Other_Name54_1_.IsEmpty() && Other_EIN_54_.IsEmpty() && Other_Name55_1_.IsEmpty()
 && Other_EIN_55_.IsEmpty() && Other_Name56_1_.IsEmpty() && Other_EIN_56_.IsEmpty() 
 && Other_Name57_1_.IsEmpty() && Other_EIN_57_.IsEmpty() && Other_Name58_1_.IsEmpty() 
 && Other_EIN_58_.IsEmpty() && Other_Name59_1_.IsEmpty() && Other_EIN_59_.IsEmpty() 
 && Other_Name60_1_.IsEmpty() && Other_EIN_60_.IsEmpty() && Other_Name61_1_.IsEmpty()
 && Other_EIN_61_.IsEmpty() && Other_Name62_1_.IsEmpty() && Other_EIN_62_.IsEmpty()
 && Other_Name63_1_.IsEmpty() && Other_EIN_63_.IsEmpty() && Other_Name64_1_.IsEmpty()
 && Other_EIN_64_.IsEmpty() && Other_Name65_1_.IsEmpty() && Other_EIN_65_.IsEmpty()
 )),"If Yes is True on Line 21, then you must fill out at least one box in Part III column d and one entry in Part IV.",
 "ALE_member_of_AggALE_Group_Yes_","_12Months_Aggregated_Group_Ind_","Jan_Aggregated_Group_Ind_","Feb_Aggregated_Group_Ind_",
 "Mar_Aggregated_Group_Ind_","Apr_Aggregated_Group_Ind_1","May_Aggregated_Group_Ind_","Jun_Aggregated_Group_Ind_","Jul_Aggregated_Group_Ind_",
 "Aug_Aggregated_Group_Ind_1","Sept_Aggregated_Group_Ind_","Oct_Aggregated_Group_Ind_","Nov_Aggregated_Group_Ind_","Dec_Aggregated_Group_Ind_",
 "Other_Name36_1_","Other_Name37_1_","Other_Name38_1_","Other_Name39_1_","Other_Name40_1_","Other_Name41_1_","Other_Name42_1_","Other_Name43_1_",
 "Other_Name44_1_","Other_Name45_1_","Other_Name46_1_","Other_Name47_1_","Other_Name48_1_","Other_Name49_1_","Other_Name50_1_","Other_Name51_1_","Other_Name52_1_",
 "Other_Name53_1_","Other_Name54_1_","Other_Name55_1_","Other_Name56_1_","Other_Name57_1_","Other_Name58_1_","Other_Name59_1_","Other_Name60_1_",
 "Other_Name61_1_","Other_Name62_1_","Other_Name63_1_","Other_Name64_1_","Other_Name65_1_","Other_EIN_36_","Other_EIN_37_","Other_EIN_38_",
 "Other_EIN_39_","Other_EIN_40_","Other_EIN_41_","Other_EIN_42_","Other_EIN_43_","Other_EIN_44_","Other_EIN_45_","Other_EIN_46_","Other_EIN_47_",
 "Other_EIN_48_","Other_EIN_49_","Other_EIN_50_","Other_EIN_51_","Other_EIN_52_","Other_EIN_53_","Other_EIN_54_","Other_EIN_55_","Other_EIN_56_",
 "Other_EIN_57_","Other_EIN_58_","Other_EIN_59_","Other_EIN_60_","Other_EIN_61_","Other_EIN_62_","Other_EIN_63_","Other_EIN_64_","Other_EIN_65_");
// When either row 23 MEC flag is true, every monthly value must be blank. The month checks are
// split into a Jan to Nov group and a separate Dec group joined by ||, which together mean any
// month. Row 23's own counts and indicator are not tested here. _12Month_MEC_Yes_ true with
// Dec_MEC_Offer_No_ true fails on both row 23 flags and every monthly field.
ValidateTrue((
_12Month_MEC_Yes_.IsTrue() || _12Month_MEC_No_.IsTrue()) &&
 (( Jan_MEC_Offer_Yes_.IsTrue() || Jan_MEC_Offer_No_.IsTrue() 
 || !Jan_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Jan_Total_Employee_Cnt_.IsEmpty<int>() || Jan_Aggregated_Group_Ind_.IsTrue() 
 || Feb_MEC_Offer_Yes_.IsTrue() || Feb_MEC_Offer_No_.IsTrue() || !Feb_ALE_Member_FTE_Cnt_.IsEmpty<int>() 
 || !Feb_Total_Employee_Cnt_.IsEmpty<int>() || Feb_Aggregated_Group_Ind_.IsTrue() || Mar_MEC_Offer_Yes_.IsTrue() 
 || Mar_MEC_Offer_No_.IsTrue() || !Mar_ALE_Member_FTE_Cnt_.IsEmpty<int>()  || !Mar_Total_Employee_Cnt_.IsEmpty<int>() 
 || Mar_Aggregated_Group_Ind_.IsTrue() || Apr_MEC_Offer_Yes_.IsTrue() || Apr_MEC_Offer_No_.IsTrue()
 || !Apr_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Apr_Total_Employee_Cnt_.IsEmpty<int>() || Apr_Aggregated_Group_Ind_1.IsTrue()
 || May_MEC_Offer_Yes_.IsTrue() || May_MEC_Offer_No_.IsTrue() || !May_ALE_Member_FTE_Cnt_.IsEmpty<int>() 
 || !May_Total_Employee_Cnt_.IsEmpty<int>() || May_Aggregated_Group_Ind_.IsTrue() || June_MEC_Offer_Yes_.IsTrue() 
 || June_MEC_Offer_No_.IsTrue() || !Jun_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Jun_Total_Employee_Cnt_.IsEmpty<int>() 
 || Jun_Aggregated_Group_Ind_.IsTrue()  || Jul_MEC_Offer_Yes_.IsTrue() || Jul_MEC_Offer_No_.IsTrue() 
 || !Jul_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Jul_Total_Employee_Cnt_.IsEmpty<int>() || Jul_Aggregated_Group_Ind_.IsTrue()
 || Aug_MEC_Offer_Yes_.IsTrue() || Aug_MEC_Offer_No_.IsTrue() || !Aug_ALE_Member_FTE_Cnt_.IsEmpty<int>() 
 || !Aug_Total_Employee_Cnt_.IsEmpty<int>() || Aug_Aggregated_Group_Ind_1.IsTrue()  || Sept_MEC_Offer_Yes_.IsTrue() 
 || Sept_MEC_Offer_No_.IsTrue() || !Sept_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Sept_Total_Employee_Cnt_.IsEmpty<int>() 
 || Sept_Aggregated_Group_Ind_.IsTrue()  || Oct_MEC_Offer_Yes_.IsTrue() || Oct_MEC_Offer_No_.IsTrue() 
 || !Oct_ALE_Member_FTE_Cnt_.IsEmpty<int>() || !Oct_Total_Employee_Cnt_.IsEmpty<int>() || Oct_Aggregated_Group_Ind_.IsTrue() 
 || Nov_MEC_Offer_Yes_.IsTrue() || Nov_MEC_Offer_No_.IsTrue()  ||  !Nov_ALE_Member_FTE_Cnt_.IsEmpty<int>() 
 || !Nov_Total_Employee_Cnt_.IsEmpty<int>() || Nov_Aggregated_Group_Ind_.IsTrue())

 || ((
 Dec_MEC_Offer_Yes_.IsTrue() || Dec_MEC_Offer_No_.IsTrue() || !Dec_ALE_Member_FTE_Cnt_.IsEmpty<int>() 
 || !Dec_Total_Employee_Cnt_.IsEmpty<int>() || Dec_Aggregated_Group_Ind_.IsTrue())
)),
"If Yes or No is True for Line 23a, Lines 24 - 35 must be blank.","_12Month_MEC_Yes_","_12Month_MEC_No_","Jan_MEC_Offer_Yes_","Feb_MEC_Offer_Yes_","Mar_MEC_Offer_Yes_",
"Apr_MEC_Offer_Yes_","May_MEC_Offer_Yes_","June_MEC_Offer_Yes_","Jul_MEC_Offer_Yes_","Aug_MEC_Offer_Yes_","Sept_MEC_Offer_Yes_",
"Oct_MEC_Offer_Yes_","Nov_MEC_Offer_Yes_","Dec_MEC_Offer_Yes_","Jan_MEC_Offer_No_","Feb_MEC_Offer_No_","Mar_MEC_Offer_No_",
"Apr_MEC_Offer_No_","May_MEC_Offer_No_","June_MEC_Offer_No_","Jul_MEC_Offer_No_","Aug_MEC_Offer_No_","Sept_MEC_Offer_No_",
"Oct_MEC_Offer_No_","Nov_MEC_Offer_No_","Dec_MEC_Offer_No_","Jan_ALE_Member_FTE_Cnt_","Feb_ALE_Member_FTE_Cnt_","Mar_ALE_Member_FTE_Cnt_","Apr_ALE_Member_FTE_Cnt_",
"May_ALE_Member_FTE_Cnt_","Jun_ALE_Member_FTE_Cnt_","Jul_ALE_Member_FTE_Cnt_","Aug_ALE_Member_FTE_Cnt_","Sept_ALE_Member_FTE_Cnt_","Oct_ALE_Member_FTE_Cnt_",
"Nov_ALE_Member_FTE_Cnt_","Dec_ALE_Member_FTE_Cnt_","Jan_Total_Employee_Cnt_","Feb_Total_Employee_Cnt_","Mar_Total_Employee_Cnt_","Apr_Total_Employee_Cnt_",
"May_Total_Employee_Cnt_","Jun_Total_Employee_Cnt_","Jul_Total_Employee_Cnt_","Aug_Total_Employee_Cnt_","Sept_Total_Employee_Cnt_","Oct_Total_Employee_Cnt_",
"Nov_Total_Employee_Cnt_","Dec_Total_Employee_Cnt_","Jan_Aggregated_Group_Ind_","Feb_Aggregated_Group_Ind_","Mar_Aggregated_Group_Ind_","Apr_Aggregated_Group_Ind_1",
"May_Aggregated_Group_Ind_","Jun_Aggregated_Group_Ind_","Jul_Aggregated_Group_Ind_","Aug_Aggregated_Group_Ind_1","Sept_Aggregated_Group_Ind_",
"Oct_Aggregated_Group_Ind_","Nov_Aggregated_Group_Ind_","Dec_Aggregated_Group_Ind_"
);
// Fails when the employer EIN matches three, two and four digits separated by hyphens, such as
// 123-45-6789, which is exactly 11 characters and so fits the property's limit. A value grouped as
// two then seven digits, such as 12-3456789, does not match and passes this rule.
ValidateTrue(Employer_identification_number_.IsMatch("^(\\d\\d\\d-\\d\\d-\\d\\d\\d\\d)$"),"Name of ALE Member (Employer) must have an EIN.","Employer_identification_number_");
        }
        /// <summary>
        /// Records a failure for each named field when the condition is true, all with the same
        /// message; a false condition adds nothing. The condition therefore describes the bad
        /// state, not the good one.
        /// </summary>
        private void ValidateTrue(bool trueExpression, string message, params string[] fields)
        {
            if(trueExpression)
            {
                // One ValidatorResult per field, so a rule naming many fields makes each of them
                // show the message in Validate's output.
                foreach(var item in fields)
                {
                    _formErrors.Add(new ValidatorResult(false, message, item));
                }
            }
        }
        /// <summary>
        /// Mirror of ValidateTrue: records a failure for each field when the expression is false.
        /// </summary>
        private void ValidateFalse(bool falseExpression, string message, params string[] fields)
        {
            if(!falseExpression)
            {
                foreach(var item in fields)
                {
                    _formErrors.Add(new ValidatorResult(false, message, item));
                }
            }
        }

        /// <summary>
        /// Shared between Validate, FormValidation and the two helpers. It is cleared at the start
        /// of each Validate call, so it holds results only from the latest run.
        /// </summary>
        private List<ValidatorResult> _formErrors = new List<ValidatorResult>();
        /// <summary>
        /// Payer field names added during Validate. As a HashSet, repeated calls do not grow it.
        /// </summary>
        private HashSet<string> _payerFields = new HashSet<string>(); 
        /// <summary>
        /// Compared against failing field names in Validate to decide isRecipientValid.
        /// </summary>
        private HashSet<string> _recipientFields = new HashSet<string>(); 
        #endregion

        #region Generated

        /// <summary>
        /// Emits every value as a typed FieldData entry named after its property with a trailing #.
        /// It reads through the getters, so values carry the same limits and upper-casing as on
        /// every other path. Strings, nullable bools and nullable ints map to FieldDataString,
        /// FieldDataBool and FieldDataInt.
        /// </summary>
        public List<FieldData> ToFieldData()
        {
            // Entries are added in a fixed order: employer and contact, designated entity, Parts
            // II and III, Part IV pairs, then the computed values and Corrected_.
            var fields = new List<FieldData>();

            // Names are string literals, not nameof, so they do not follow a property rename.
            fields.Add(new FieldDataString { Name = "Employer_identification_number_#", Value = this.Employer_identification_number_ });
            fields.Add(new FieldDataString { Name = "ALE_Name_#", Value = this.ALE_Name_ });
            fields.Add(new FieldDataString { Name = "ALE_Address_#", Value = this.ALE_Address_ });
            fields.Add(new FieldDataString { Name = "ALE_Address_2#", Value = this.ALE_Address_2 });
            fields.Add(new FieldDataString { Name = "ALE_City_#", Value = this.ALE_City_ });
            fields.Add(new FieldDataString { Name = "State_province_#", Value = this.State_province_ });
            fields.Add(new FieldDataString { Name = "ALE_zipcode_#", Value = this.ALE_zipcode_ });
            fields.Add(new FieldDataString { Name = "ALE_Country_#", Value = this.ALE_Country_ });
            fields.Add(new FieldDataString { Name = "ALE_Phone_Number_#", Value = this.ALE_Phone_Number_ });
            fields.Add(new FieldDataString { Name = "ALE_Email_#", Value = this.ALE_Email_ });
            fields.Add(new FieldDataString { Name = "Contact_Name_First_Name_#", Value = this.Contact_Name_First_Name_ });
            fields.Add(new FieldDataString { Name = "Contact_Middle_Initial_#", Value = this.Contact_Middle_Initial_ });
            fields.Add(new FieldDataString { Name = "Contact_Last_Name_#", Value = this.Contact_Last_Name_ });
            fields.Add(new FieldDataString { Name = "Contact_Suffix_#", Value = this.Contact_Suffix_ });
            fields.Add(new FieldDataString { Name = "Contact_telephone_number_#", Value = this.Contact_telephone_number_ });
            fields.Add(new FieldDataString { Name = "Designated_Name_#", Value = this.Designated_Name_ });
            fields.Add(new FieldDataString { Name = "Designated_EIN_#", Value = this.Designated_EIN_ });
            fields.Add(new FieldDataString { Name = "Designated_Address_#", Value = this.Designated_Address_ });
            fields.Add(new FieldDataString { Name = "Designated_Govt_Entity_City_Town_#", Value = this.Designated_Govt_Entity_City_Town_ });
            fields.Add(new FieldDataString { Name = "Designated_Govt_Entity_State_Province_#", Value = this.Designated_Govt_Entity_State_Province_ });
            fields.Add(new FieldDataString { Name = "Designated_Govt_Entity_Country_code_#", Value = this.Designated_Govt_Entity_Country_code_ });
            fields.Add(new FieldDataString { Name = "ZIP_code_#", Value = this.ZIP_code_ });
            fields.Add(new FieldDataString { Name = "Govt_Entity_First_name_#", Value = this.Govt_Entity_First_name_ });
            fields.Add(new FieldDataString { Name = "Govt_Entity_Middle_name_#", Value = this.Govt_Entity_Middle_name_ });
            fields.Add(new FieldDataString { Name = "Govt_Entity_Last_name_#", Value = this.Govt_Entity_Last_name_ });
            fields.Add(new FieldDataString { Name = "Govt_Entity_Sufix_#", Value = this.Govt_Entity_Sufix_ });
            fields.Add(new FieldDataString { Name = "Designated_Contact_phone_#", Value = this.Designated_Contact_phone_ });
            fields.Add(new FieldDataString { Name = "Number_forms_transmittal_#", Value = this.Number_forms_transmittal_ });
            // Nullable flags are passed as they are, so an unset flag reaches FieldDataBool as
            // null rather than false.
            fields.Add(new FieldDataBool { Name = "Authoritative_#", Value = this.Authoritative_ });
            fields.Add(new FieldDataString { Name = "Total_forms_on_behalf_#", Value = this.Total_forms_on_behalf_ });
            fields.Add(new FieldDataBool { Name = "ALE_member_of_AggALE_Group_Yes_#", Value = this.ALE_member_of_AggALE_Group_Yes_ });
            fields.Add(new FieldDataBool { Name = "ALE_member_of_AggALE_Group_No_#", Value = this.ALE_member_of_AggALE_Group_No_ });
            fields.Add(new FieldDataBool { Name = "Qualifying_Offer_Method_#", Value = this.Qualifying_Offer_Method_ });
            // Properties whose names start with an underscore followed by a digit are emitted
            // without the underscore, so _98_Offer_Method_ becomes "98_Offer_Method_#". The row 23
            // names below follow the same rule, matching what StripLeadingUnderscore produces.
            fields.Add(new FieldDataBool { Name = "98_Offer_Method_#", Value = this._98_Offer_Method_ });
            fields.Add(new FieldDataBool { Name = "12Month_MEC_Yes_#", Value = this._12Month_MEC_Yes_ });
            fields.Add(new FieldDataBool { Name = "12Month_MEC_No_#", Value = this._12Month_MEC_No_ });
            // Counts pass through as nullable ints; null stays null.
            fields.Add(new FieldDataInt { Name = "12Months_ALE_Member_FTE_Cnt_#", Value = this._12Months_ALE_Member_FTE_Cnt_ });
            fields.Add(new FieldDataInt { Name = "12Months_Total_Employee_Cnt_#", Value = this._12Months_Total_Employee_Cnt_ });
            fields.Add(new FieldDataBool { Name = "12Months_Aggregated_Group_Ind_#", Value = this._12Months_Aggregated_Group_Ind_ });
            fields.Add(new FieldDataBool { Name = "Jan_MEC_Offer_Yes_#", Value = this.Jan_MEC_Offer_Yes_ });
            fields.Add(new FieldDataBool { Name = "Jan_MEC_Offer_No_#", Value = this.Jan_MEC_Offer_No_ });
            fields.Add(new FieldDataInt { Name = "Jan_ALE_Member_FTE_Cnt_#", Value = this.Jan_ALE_Member_FTE_Cnt_ });
            fields.Add(new FieldDataInt { Name = "Jan_Total_Employee_Cnt_#", Value = this.Jan_Total_Employee_Cnt_ });
            fields.Add(new FieldDataBool { Name = "Jan_Aggregated_Group_Ind_#", Value = this.Jan_Aggregated_Group_Ind_ });
            fields.Add(new FieldDataBool { Name = "Feb_MEC_Offer_Yes_#", Value = this.Feb_MEC_Offer_Yes_ });
            fields.Add(new FieldDataBool { Name = "Feb_MEC_Offer_No_#", Value = this.Feb_MEC_Offer_No_ });
            fields.Add(new FieldDataInt { Name = "Feb_ALE_Member_FTE_Cnt_#", Value = this.Feb_ALE_Member_FTE_Cnt_ });
            fields.Add(new FieldDataInt { Name = "Feb_Total_Employee_Cnt_#", Value = this.Feb_Total_Employee_Cnt_ });
            fields.Add(new FieldDataBool { Name = "Feb_Aggregated_Group_Ind_#", Value = this.Feb_Aggregated_Group_Ind_ });
            fields.Add(new FieldDataBool { Name = "Mar_MEC_Offer_Yes_#", Value = this.Mar_MEC_Offer_Yes_ });
            fields.Add(new FieldDataBool { Name = "Mar_MEC_Offer_No_#", Value = this.Mar_MEC_Offer_No_ });
            fields.Add(new FieldDataInt { Name = "Mar_ALE_Member_FTE_Cnt_#", Value = this.Mar_ALE_Member_FTE_Cnt_ });
            fields.Add(new FieldDataInt { Name = "Mar_Total_Employee_Cnt_#", Value = this.Mar_Total_Employee_Cnt_ });
            fields.Add(new FieldDataBool { Name = "Mar_Aggregated_Group_Ind_#", Value = this.Mar_Aggregated_Group_Ind_ });
            fields.Add(new FieldDataBool { Name = "Apr_MEC_Offer_Yes_#", Value = this.Apr_MEC_Offer_Yes_ });
            fields.Add(new FieldDataBool { Name = "Apr_MEC_Offer_No_#", Value = this.Apr_MEC_Offer_No_ });
            fields.Add(new FieldDataInt { Name = "Apr_ALE_Member_FTE_Cnt_#", Value = this.Apr_ALE_Member_FTE_Cnt_ });
            fields.Add(new FieldDataInt { Name = "Apr_Total_Employee_Cnt_#", Value = this.Apr_Total_Employee_Cnt_ });
            // The name keeps the _1 suffix of the property.
            fields.Add(new FieldDataBool { Name = "Apr_Aggregated_Group_Ind_1#", Value = this.Apr_Aggregated_Group_Ind_1 });
            fields.Add(new FieldDataBool { Name = "May_MEC_Offer_Yes_#", Value = this.May_MEC_Offer_Yes_ });
            fields.Add(new FieldDataBool { Name = "May_MEC_Offer_No_#", Value = this.May_MEC_Offer_No_ });
            fields.Add(new FieldDataInt { Name = "May_ALE_Member_FTE_Cnt_#", Value = this.May_ALE_Member_FTE_Cnt_ });
            fields.Add(new FieldDataInt { Name = "May_Total_Employee_Cnt_#", Value = this.May_Total_Employee_Cnt_ });
            fields.Add(new FieldDataBool { Name = "May_Aggregated_Group_Ind_#", Value = this.May_Aggregated_Group_Ind_ });
            fields.Add(new FieldDataBool { Name = "June_MEC_Offer_Yes_#", Value = this.June_MEC_Offer_Yes_ });
            fields.Add(new FieldDataBool { Name = "June_MEC_Offer_No_#", Value = this.June_MEC_Offer_No_ });
            fields.Add(new FieldDataInt { Name = "Jun_ALE_Member_FTE_Cnt_#", Value = this.Jun_ALE_Member_FTE_Cnt_ });
            fields.Add(new FieldDataInt { Name = "Jun_Total_Employee_Cnt_#", Value = this.Jun_Total_Employee_Cnt_ });
            fields.Add(new FieldDataBool { Name = "Jun_Aggregated_Group_Ind_#", Value = this.Jun_Aggregated_Group_Ind_ });
            fields.Add(new FieldDataBool { Name = "Jul_MEC_Offer_Yes_#", Value = this.Jul_MEC_Offer_Yes_ });
            fields.Add(new FieldDataBool { Name = "Jul_MEC_Offer_No_#", Value = this.Jul_MEC_Offer_No_ });
            fields.Add(new FieldDataInt { Name = "Jul_ALE_Member_FTE_Cnt_#", Value = this.Jul_ALE_Member_FTE_Cnt_ });
            fields.Add(new FieldDataInt { Name = "Jul_Total_Employee_Cnt_#", Value = this.Jul_Total_Employee_Cnt_ });
            fields.Add(new FieldDataBool { Name = "Jul_Aggregated_Group_Ind_#", Value = this.Jul_Aggregated_Group_Ind_ });
            fields.Add(new FieldDataBool { Name = "Aug_MEC_Offer_Yes_#", Value = this.Aug_MEC_Offer_Yes_ });
            fields.Add(new FieldDataBool { Name = "Aug_MEC_Offer_No_#", Value = this.Aug_MEC_Offer_No_ });
            fields.Add(new FieldDataInt { Name = "Aug_ALE_Member_FTE_Cnt_#", Value = this.Aug_ALE_Member_FTE_Cnt_ });
            fields.Add(new FieldDataInt { Name = "Aug_Total_Employee_Cnt_#", Value = this.Aug_Total_Employee_Cnt_ });
            fields.Add(new FieldDataBool { Name = "Aug_Aggregated_Group_Ind_1#", Value = this.Aug_Aggregated_Group_Ind_1 });
            fields.Add(new FieldDataBool { Name = "Sept_MEC_Offer_Yes_#", Value = this.Sept_MEC_Offer_Yes_ });
            fields.Add(new FieldDataBool { Name = "Sept_MEC_Offer_No_#", Value = this.Sept_MEC_Offer_No_ });
            fields.Add(new FieldDataInt { Name = "Sept_ALE_Member_FTE_Cnt_#", Value = this.Sept_ALE_Member_FTE_Cnt_ });
            fields.Add(new FieldDataInt { Name = "Sept_Total_Employee_Cnt_#", Value = this.Sept_Total_Employee_Cnt_ });
            fields.Add(new FieldDataBool { Name = "Sept_Aggregated_Group_Ind_#", Value = this.Sept_Aggregated_Group_Ind_ });
            fields.Add(new FieldDataBool { Name = "Oct_MEC_Offer_Yes_#", Value = this.Oct_MEC_Offer_Yes_ });
            fields.Add(new FieldDataBool { Name = "Oct_MEC_Offer_No_#", Value = this.Oct_MEC_Offer_No_ });
            fields.Add(new FieldDataInt { Name = "Oct_ALE_Member_FTE_Cnt_#", Value = this.Oct_ALE_Member_FTE_Cnt_ });
            fields.Add(new FieldDataInt { Name = "Oct_Total_Employee_Cnt_#", Value = this.Oct_Total_Employee_Cnt_ });
            fields.Add(new FieldDataBool { Name = "Oct_Aggregated_Group_Ind_#", Value = this.Oct_Aggregated_Group_Ind_ });
            fields.Add(new FieldDataBool { Name = "Nov_MEC_Offer_Yes_#", Value = this.Nov_MEC_Offer_Yes_ });
            fields.Add(new FieldDataBool { Name = "Nov_MEC_Offer_No_#", Value = this.Nov_MEC_Offer_No_ });
            fields.Add(new FieldDataInt { Name = "Nov_ALE_Member_FTE_Cnt_#", Value = this.Nov_ALE_Member_FTE_Cnt_ });
            fields.Add(new FieldDataInt { Name = "Nov_Total_Employee_Cnt_#", Value = this.Nov_Total_Employee_Cnt_ });
            fields.Add(new FieldDataBool { Name = "Nov_Aggregated_Group_Ind_#", Value = this.Nov_Aggregated_Group_Ind_ });
            fields.Add(new FieldDataBool { Name = "Dec_MEC_Offer_Yes_#", Value = this.Dec_MEC_Offer_Yes_ });
            fields.Add(new FieldDataBool { Name = "Dec_MEC_Offer_No_#", Value = this.Dec_MEC_Offer_No_ });
            fields.Add(new FieldDataInt { Name = "Dec_ALE_Member_FTE_Cnt_#", Value = this.Dec_ALE_Member_FTE_Cnt_ });
            fields.Add(new FieldDataInt { Name = "Dec_Total_Employee_Cnt_#", Value = this.Dec_Total_Employee_Cnt_ });
            fields.Add(new FieldDataBool { Name = "Dec_Aggregated_Group_Ind_#", Value = this.Dec_Aggregated_Group_Ind_ });
            fields.Add(new FieldDataString { Name = "Other_Name36_1_#", Value = this.Other_Name36_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_36_#", Value = this.Other_EIN_36_ });
            fields.Add(new FieldDataString { Name = "Other_Name37_1_#", Value = this.Other_Name37_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_37_#", Value = this.Other_EIN_37_ });
            fields.Add(new FieldDataString { Name = "Other_Name38_1_#", Value = this.Other_Name38_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_38_#", Value = this.Other_EIN_38_ });
            fields.Add(new FieldDataString { Name = "Other_Name39_1_#", Value = this.Other_Name39_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_39_#", Value = this.Other_EIN_39_ });
            fields.Add(new FieldDataString { Name = "Other_Name40_1_#", Value = this.Other_Name40_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_40_#", Value = this.Other_EIN_40_ });
            fields.Add(new FieldDataString { Name = "Other_Name41_1_#", Value = this.Other_Name41_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_41_#", Value = this.Other_EIN_41_ });
            fields.Add(new FieldDataString { Name = "Other_Name42_1_#", Value = this.Other_Name42_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_42_#", Value = this.Other_EIN_42_ });
            fields.Add(new FieldDataString { Name = "Other_Name43_1_#", Value = this.Other_Name43_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_43_#", Value = this.Other_EIN_43_ });
            fields.Add(new FieldDataString { Name = "Other_Name44_1_#", Value = this.Other_Name44_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_44_#", Value = this.Other_EIN_44_ });
            fields.Add(new FieldDataString { Name = "Other_Name45_1_#", Value = this.Other_Name45_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_45_#", Value = this.Other_EIN_45_ });
            fields.Add(new FieldDataString { Name = "Other_Name46_1_#", Value = this.Other_Name46_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_46_#", Value = this.Other_EIN_46_ });
            fields.Add(new FieldDataString { Name = "Other_Name47_1_#", Value = this.Other_Name47_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_47_#", Value = this.Other_EIN_47_ });
            fields.Add(new FieldDataString { Name = "Other_Name48_1_#", Value = this.Other_Name48_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_48_#", Value = this.Other_EIN_48_ });
            fields.Add(new FieldDataString { Name = "Other_Name49_1_#", Value = this.Other_Name49_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_49_#", Value = this.Other_EIN_49_ });
            fields.Add(new FieldDataString { Name = "Other_Name50_1_#", Value = this.Other_Name50_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_50_#", Value = this.Other_EIN_50_ });
            fields.Add(new FieldDataString { Name = "Other_Name51_1_#", Value = this.Other_Name51_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_51_#", Value = this.Other_EIN_51_ });
            fields.Add(new FieldDataString { Name = "Other_Name52_1_#", Value = this.Other_Name52_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_52_#", Value = this.Other_EIN_52_ });
            fields.Add(new FieldDataString { Name = "Other_Name53_1_#", Value = this.Other_Name53_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_53_#", Value = this.Other_EIN_53_ });
            fields.Add(new FieldDataString { Name = "Other_Name54_1_#", Value = this.Other_Name54_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_54_#", Value = this.Other_EIN_54_ });
            fields.Add(new FieldDataString { Name = "Other_Name55_1_#", Value = this.Other_Name55_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_55_#", Value = this.Other_EIN_55_ });
            fields.Add(new FieldDataString { Name = "Other_Name56_1_#", Value = this.Other_Name56_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_56_#", Value = this.Other_EIN_56_ });
            fields.Add(new FieldDataString { Name = "Other_Name57_1_#", Value = this.Other_Name57_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_57_#", Value = this.Other_EIN_57_ });
            fields.Add(new FieldDataString { Name = "Other_Name58_1_#", Value = this.Other_Name58_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_58_#", Value = this.Other_EIN_58_ });
            fields.Add(new FieldDataString { Name = "Other_Name59_1_#", Value = this.Other_Name59_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_59_#", Value = this.Other_EIN_59_ });
            fields.Add(new FieldDataString { Name = "Other_Name60_1_#", Value = this.Other_Name60_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_60_#", Value = this.Other_EIN_60_ });
            fields.Add(new FieldDataString { Name = "Other_Name61_1_#", Value = this.Other_Name61_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_61_#", Value = this.Other_EIN_61_ });
            fields.Add(new FieldDataString { Name = "Other_Name62_1_#", Value = this.Other_Name62_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_62_#", Value = this.Other_EIN_62_ });
            fields.Add(new FieldDataString { Name = "Other_Name63_1_#", Value = this.Other_Name63_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_63_#", Value = this.Other_EIN_63_ });
            fields.Add(new FieldDataString { Name = "Other_Name64_1_#", Value = this.Other_Name64_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_64_#", Value = this.Other_EIN_64_ });
            fields.Add(new FieldDataString { Name = "Other_Name65_1_#", Value = this.Other_Name65_1_ });
            fields.Add(new FieldDataString { Name = "Other_EIN_65_#", Value = this.Other_EIN_65_ });
            // Computed properties are emitted last, and each read runs its formatter again on the
            // current values.
            fields.Add(new FieldDataString { Name = "ALE_city_state_country_zip_#", Value = this.ALE_city_state_country_zip_ });
            fields.Add(new FieldDataBool { Name = "Corrected_#", Value = this.Corrected_ });
            fields.Add(new FieldDataString { Name = "Contact_First_Middle_Last_Suffix_#", Value = this.Contact_First_Middle_Last_Suffix_ });
            fields.Add(new FieldDataString { Name = "ALE_Combined_Address_#", Value = this.ALE_Combined_Address_ });

            // The caller gets a new list on each call.
            return fields;
        }
        /// <summary>
        /// Drops a leading underscore only when a digit follows it, giving the same names
        /// ToFieldData writes out. "_12Month_MEC_Yes_" becomes "12Month_MEC_Yes_", while "_x" and
        /// "_" are returned unchanged.
        /// </summary>
        private string StripLeadingUnderscore(string value)
        {
            // The length test guards value[1], so a one-character string such as "_" cannot index
            // past the end. value.Length is read first, so value must not be null.
            if (value.Length >= 2 && value[0] == '_' && char.IsDigit(value[1]))
            {
                // Substring(1) removes exactly the one underscore; any later underscores in the
                // name stay in place.
                return value.Substring(1);
            }
            return value;
        }
    #endregion
    }
}
