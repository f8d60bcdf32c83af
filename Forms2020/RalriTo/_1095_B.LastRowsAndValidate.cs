/*
 * Holds the last two covered-individual rows of the form, the combined address and name strings,
 * and the payer and recipient views of the issuer and responsible fields, and it validates the
 * whole form. Text fields on the covered rows pass through Truncate on both get and set. Validate
 * clears the previous errors and runs required checks, recording each field name as payer-side or
 * recipient-side. It then calls FormValidation and groups every failed check by field into a
 * brace-wrapped string of quoted pairs. That string and the overall flag are returned with Id in a
 * ValidationResult.
 */
namespace RalriTo.Forms2020
{
    using System;
    using System.Collections.Generic;
    using System.Linq;

    using DorbeVo;
    using DorbeVo.Forms2020;

    public partial class _1095_B : I_1095_B
    {
        /// <summary>
        /// Truncate(20) runs on both get and set, so a value that reaches the backing field by
        /// another route is still limited by Truncate when read.
        /// </summary>
        public string Covered_LastName17_ { get { return _Covered_LastName17_?.Truncate(20); } set { _Covered_LastName17_ = value?.Truncate(20); } }

        public string Covered_SSN_TIN17_ { get { return _Covered_SSN_TIN17_?.Truncate(11); } set { _Covered_SSN_TIN17_ = value?.Truncate(11); } }

        public DateTime? Covered_DOB17_ { get; set; }

        /// <summary>
        /// A bool? keeps "not answered" (null) apart from an explicit false, as do the month flags
        /// that follow.
        /// </summary>
        public bool? Covered_all_12_months17_ { get; set; }

        public bool? Jan17_ { get; set; }

        public bool? Feb17_ { get; set; }

        public bool? Mar17_ { get; set; }

        public bool? Apr17_ { get; set; }

        public bool? May17_ { get; set; }

        public bool? Jun17_ { get; set; }

        public bool? Jul17_ { get; set; }

        public bool? Aug17_ { get; set; }

        public bool? Sep17_ { get; set; }

        public bool? Oct17_ { get; set; }

        public bool? Nov17_ { get; set; }

        public bool? Dec17_ { get; set; }

        /// <summary>
        /// Row 18 repeats row 17's fields and adds first name and a middle initial, which
        /// Truncate(1) holds to a single character.
        /// </summary>
        public string Covered_FirstName18_ { get { return _Covered_FirstName18_?.Truncate(20); } set { _Covered_FirstName18_ = value?.Truncate(20); } }

        public string Covered_MiddleInitial18_ { get { return _Covered_MiddleInitial18_?.Truncate(1); } set { _Covered_MiddleInitial18_ = value?.Truncate(1); } }

        public string Covered_LastName18_ { get { return _Covered_LastName18_?.Truncate(20); } set { _Covered_LastName18_ = value?.Truncate(20); } }

        public string Covered_SSN_TIN18_ { get { return _Covered_SSN_TIN18_?.Truncate(11); } set { _Covered_SSN_TIN18_ = value?.Truncate(11); } }

        public DateTime? Covered_DOB18_ { get; set; }

        public bool? Covered_all_12_months18_ { get; set; }

        public bool? Jan18_ { get; set; }

        public bool? Feb18_ { get; set; }

        public bool? Mar18_ { get; set; }

        public bool? Apr18_ { get; set; }

        public bool? May18_ { get; set; }

        public bool? Jun18_ { get; set; }

        public bool? Jul18_ { get; set; }

        public bool? Aug18_ { get; set; }

        public bool? Sep18_ { get; set; }

        public bool? Oct18_ { get; set; }

        public bool? Nov18_ { get; set; }

        public bool? Dec18_ { get; set; }

        /// <summary>
        /// Corrected_ and Void_ are nullable, so an unset flag stays distinct from false.
        /// </summary>
        public bool? Corrected_ { get; set; }

        public bool? Void_ { get; set; }

        private string _Issuer_City_state_country_zip_;

        public string Issuer_City_state_country_zip_
        {
            // A new formatter is built on every read, so the result always follows the current
            // issuer city, state, zip and country parts.
            get
            {
                var csz = new CityStateZipCountryFormatter();
                csz.City = Issuer_City_town_;
                csz.State = Issuer_State_province_;
                csz.Zip = Issuer_Zipcode_;
                csz.Country = Issuer_Country_code_;

                return csz.Format();
            }
            // Set from a stored or imported row; the value read is always built from the parts.
            set { _Issuer_City_state_country_zip_ = value?.Truncate(60); }
        }

        private string _Responsible_city_state_country_zip_;

        public string Responsible_city_state_country_zip_
        {
            // Builds the value from the responsible party's own city, state, zip and country
            // fields, independent of the issuer's.
            get
            {
                var csz = new CityStateZipCountryFormatter();
                csz.City = Responsible_City_town_;
                csz.State = Responsible_State_province_;
                csz.Zip = Responsible_Zipcode_;
                csz.Country = Responsible_Country_code_;

                return csz.Format();
            }
            // Set from a stored or imported row; the value read is always built from the parts.
            set { _Responsible_city_state_country_zip_ = value?.Truncate(60); }
        }

        private string _Responsible_First_Middle_Last_;

        public string Responsible_First_Middle_Last_
        {
            // The name parts are the recipient name fields that IFireFormRecipient also exposes,
            // so edits made through that interface show up here.
            get
            {
                var name = new FullNameFormatter();
                name.First = First_name_;
                name.Middle = Middle_name_;
                name.Last = Last_name_;
                name.Suffix = Suffix_;

                return name.Format();
            }
            // Set from a stored or imported row; the value read is always built from the parts.
            set { _Responsible_First_Middle_Last_ = value?.Truncate(70); }
        }


        /// <summary>
        /// Read-only: there is no setter and no backing field, so the value exists only as the
        /// formatted result of the two street lines.
        /// </summary>
        public string Combined_Issuer_Address_
        {
            get
            {
                var name = new FullStreetAddressFormatter();
                name.Street2 = Issuer_Address2_;
                name.Street1 = Issuer_Address_;

                return name.Format();
            }
        }

        public string Combined_Responsible_Address_
        {
            get
            {
                var name = new FullStreetAddressFormatter();
                name.Street2 = Responsible_Address_2_;
                name.Street1 = Responsible_Address_;

                return name.Format();
            }
        }

        /// <summary>
        /// Explicit interface members map the payer view straight onto the issuer properties, so a
        /// write through IFireFormPayer changes the same data the form shows and validates.
        /// </summary>
        string IFireFormPayer.TinNumber { get { return Issuer_EIN_; } set { Issuer_EIN_ = value; } }
        string IFireFormPayer.Name { get { return Issuer_Name_; } set { Issuer_Name_ = value; } }
        string IFireFormPayer.StreetAddress { get { return Issuer_Address_; } set { Issuer_Address_ = value; } }
        string IFireFormPayer.StreetAddress2 { get { return Issuer_Address2_; } set { Issuer_Address2_ = value; } }
        string IFireFormPayer.City { get { return Issuer_City_town_; } set { Issuer_City_town_ = value; } }
        string IFireFormPayer.State { get { return Issuer_State_province_; } set { Issuer_State_province_ = value; } }
        string IFireFormPayer.PostalCode { get { return Issuer_Zipcode_; } set { Issuer_Zipcode_ = value; } }
        string IFireFormPayer.Country { get { return Issuer_Country_code_; } set { Issuer_Country_code_ = value; } }
        string IFireFormPayer.PhoneNumber { get { return Issuer_Telephone_; } set { Issuer_Telephone_ = value; } }
        string IFireFormPayer.Email { get { return Issuer_Email_; } set { Issuer_Email_ = value; } }

        /// <summary>
        /// The recipient view maps onto SSN_TIN_, the name parts and the Responsible_ address and
        /// contact fields, with no conversion in either direction.
        /// </summary>
        string IFireFormRecipient.TinNumber { get { return SSN_TIN_; } set { SSN_TIN_ = value; } }
        string IFireFormRecipient.FirstName { get { return First_name_; } set { First_name_ = value; } }
        string IFireFormRecipient.MiddleName { get { return Middle_name_; } set { Middle_name_ = value; } }
        string IFireFormRecipient.LastName { get { return Last_name_; } set { Last_name_ = value; } }
        string IFireFormRecipient.Suffix { get { return Suffix_; } set { Suffix_ = value; } }
        string IFireFormRecipient.StreetAddress1 { get { return Responsible_Address_; } set { Responsible_Address_ = value; } }
        string IFireFormRecipient.StreetAddress2 { get { return Responsible_Address_2_; } set { Responsible_Address_2_ = value; } }
        string IFireFormRecipient.City { get { return Responsible_City_town_; } set { Responsible_City_town_ = value; } }
        string IFireFormRecipient.State { get { return Responsible_State_province_; } set { Responsible_State_province_ = value; } }
        string IFireFormRecipient.PostalCode { get { return Responsible_Zipcode_; } set { Responsible_Zipcode_ = value; } }
        string IFireFormRecipient.Country { get { return Responsible_Country_code_; } set { Responsible_Country_code_ = value; } }
        string IFireFormRecipient.PhoneNumber { get { return Responsible_Phone_; } set { Responsible_Phone_ = value; } }
        string IFireFormRecipient.Email { get { return Responsible_Email_; } set { Responsible_Email_ = value; } }

        /// <summary>
        /// Returns isValid false if any check in _formErrors failed. The details string lists each
        /// failing field's messages, payer or recipient flags, and all messages at form level.
        /// </summary>
        public ValidationResult Validate()
        {
            // Clearing first keeps results from an earlier call out of this one, so calling
            // Validate twice gives the same outcome.
            _formErrors.Clear();
            // Every IsRequired result is added whether it passed or not. Only entries with IsValid
            // false are used further down.
            _formErrors.Add(Validators.IsRequired(Issuer_EIN_, "Issuer_EIN_"));
            _payerFields.Add("Issuer_EIN_");
            _formErrors.Add(Validators.IsRequired(Issuer_Name_, "Issuer_Name_"));
            _payerFields.Add("Issuer_Name_");
            _formErrors.Add(Validators.IsRequired(Issuer_Address_, "Issuer_Address_"));
            _payerFields.Add("Issuer_Address_");
            // Optional fields are still listed, so an error recorded under that field name
            // elsewhere still marks the payer side invalid.
            _payerFields.Add("Issuer_Address2_");
            _formErrors.Add(Validators.IsRequired(Issuer_City_town_, "Issuer_City_town_"));
            _payerFields.Add("Issuer_City_town_");
            _formErrors.Add(Validators.IsRequired(Issuer_State_province_, "Issuer_State_province_"));
            _payerFields.Add("Issuer_State_province_");
            _formErrors.Add(Validators.IsRequired(Issuer_Zipcode_, "Issuer_Zipcode_"));
            _payerFields.Add("Issuer_Zipcode_");
            _payerFields.Add("Issuer_Country_code_");
            _payerFields.Add("Issuer_Telephone_");
            _payerFields.Add("Issuer_Email_");
            // SSN_TIN_, First_name_ and Middle_name_ get no required check here. Last_name_ is the
            // only required recipient name part.
            _recipientFields.Add("SSN_TIN_");
            _recipientFields.Add("First_name_");
            _recipientFields.Add("Middle_name_");
            _formErrors.Add(Validators.IsRequired(Last_name_, "Last_name_"));
            _recipientFields.Add("Last_name_");
            _recipientFields.Add("Suffix_");
            _formErrors.Add(Validators.IsRequired(Responsible_Address_, "Responsible_Address_"));
            _recipientFields.Add("Responsible_Address_");
            _recipientFields.Add("Responsible_Address_2_");
            _formErrors.Add(Validators.IsRequired(Responsible_City_town_, "Responsible_City_town_"));
            _recipientFields.Add("Responsible_City_town_");
            _formErrors.Add(Validators.IsRequired(Responsible_State_province_, "Responsible_State_province_"));
            _recipientFields.Add("Responsible_State_province_");
            _formErrors.Add(Validators.IsRequired(Responsible_Zipcode_, "Responsible_Zipcode_"));
            _recipientFields.Add("Responsible_Zipcode_");
            _formErrors.Add(Validators.IsRequired(Responsible_Country_code_, "Responsible_Country_code_"));
            _recipientFields.Add("Responsible_Country_code_");
            _recipientFields.Add("Responsible_Phone_");
            _recipientFields.Add("Responsible_Email_");
            // Runs after the field checks and lists are set, so anything it adds to _formErrors is
            // grouped below together with them.
            FormValidation();

            var isValid = true;
            var isPayerValid = true;
            var isRecipientValid = true;
            List<string> results = new List<string>();
            HashSet<string> formLevel = new HashSet<string>();
            // Keeps only failed results and groups them by Field, giving one entry per failing
            // field with all of its failed validators.
            var errorsGroupedByField = _formErrors
                    .Where(q => !q.IsValid)
                    .GroupBy(q => q.Field, (key, g) => new { field = key, validators = g.ToList() })
                    ;

            foreach (var fieldResult in errorsGroupedByField)
            {
                isValid = false;
                List<string> uniqueMessages = new List<string>();
                foreach (var item in fieldResult.validators)
                {
                    // Drops repeated messages within one field but keeps the order they were first
                    // seen. For example, messages A, A, B on Last_name_ give "A|B".
                    if (!uniqueMessages.Contains(item.Message))
                        uniqueMessages.Add(item.Message);
                    // The HashSet removes duplicates across fields for the form-level summary, and
                    // its enumeration order is not guaranteed.
                    formLevel.Add(item.Message);
                }
                var summarizedMessage = string.Join("|", uniqueMessages);
                // A field found in both lists marks both sides invalid. A field found in neither
                // only clears isValid.
                if (_payerFields.Contains(fieldResult.field)) isPayerValid = false;
                if (_recipientFields.Contains(fieldResult.field)) isRecipientValid = false;
                // Each failing field becomes one quoted pair, e.g. "Issuer_EIN_":"msg".
                results.Add($"\"{fieldResult.field}\":\"{summarizedMessage}\"");
            }

            // The side flags are added only when false, so a fully valid side contributes no
            // entry.
            if (!isPayerValid) results.Add($"\"{"isPayerValid"}\":\"{"false"}\"");
            if (!isRecipientValid) results.Add($"\"{"isRecipientValid"}\":\"{"false"}\"");
            var formResultString = string.Join("|", formLevel);
            // Added only if at least one message exists. With no failures, results stays empty.
            if (formResultString.Length > 0) results.Add($"\"{"form"}\":\"{formResultString}\"");
            // With a single failure on Issuer_EIN_ with message M, this gives { "Issuer_EIN_":"M",
            // "isPayerValid":"false", "form":"M" }. With no failures it gives "{  }" and isValid
            // stays true.
            string details = "{ " + string.Join(", ", results) + " }";
            // Id ties the result to this form instance.
            ValidationResult result = new ValidationResult(Id, isValid, details);

            return result;
        }
    }
}
