/*
 * Holds the last two covered-individual rows (12 and 13) of a Form 1095-C record and its void and
 * corrected flags. It also builds display strings from the employer and employee name and address
 * parts, and maps IFireFormPayer and IFireFormRecipient members onto the same backing properties.
 * Validate clears earlier results and runs field checks. It records which field names belong to
 * the payer or the recipient, calls FormValidation, then groups failed results by field into a
 * brace-wrapped summary of quoted key/value pairs. The interface members read and write the same
 * properties as the form's own names, so a change made through either view is seen by the other
 * and by Validate.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DorbeVo;
using DorbeVo.Forms2020;
using System.Data.Common;

namespace RalriTo.Forms2020
{
    public partial class Form1095C : I_1095_C, IId, IFormValidation, IFireFormPayer, IFireFormRecipient
    {
        #region Database properties
        /// <summary>
        /// Covered row 12 name parts apply the limit both ways. The setter stores
        /// value?.Truncate(40) and the getter applies Truncate(40) again on read, so a backing
        /// field filled by any other path still passes the limit before it is returned. A null
        /// value stays null because of the ?. operator.
        /// </summary>
        public string Covered_FirstName12_
        {
            get
            {
                return _Covered_FirstName12_?.Truncate(40);
            }

            set
            {
                _Covered_FirstName12_ = value?.Truncate(40);
            }
        }
        /// <summary>
        /// The middle initial uses a limit of 1 on both get and set, the same pattern as the name
        /// fields.
        /// </summary>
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
        public string Covered_LastName12_
        {
            get
            {
                return _Covered_LastName12_?.Truncate(40);
            }

            set
            {
                _Covered_LastName12_ = value?.Truncate(40);
            }
        }
        /// <summary>
        /// The SSN/TIN for row 12 goes through Truncate(11) on both set and get.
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
        /// <summary>
        /// The row 12 date of birth and coverage flags are nullable, so null (never set) is
        /// distinct from false. Nothing in this file ties Covered_all_12_months12_ to the twelve
        /// month flags, so both can be stored independently.
        /// </summary>
        public DateTime? Covered_DOB12_ { get; set; }
        public bool? Covered_all_12_months12_ { get; set; }
        public bool? Jan12_ { get; set; }
        public bool? Feb12_ { get; set; }
        public bool? Mar12_ { get; set; }
        public bool? Apr12_ { get; set; }
        public bool? May12_ { get; set; }
        public bool? Jun12_ { get; set; }
        public bool? Jul12_ { get; set; }
        public bool? Aug12_ { get; set; }
        public bool? Sep12_ { get; set; }
        public bool? Oct12_ { get; set; }
        public bool? Nov12_ { get; set; }
        public bool? Dec12_ { get; set; }
        /// <summary>
        /// Row 13 repeats the row 12 layout with the same limits: 40 for first and last name, 1 for
        /// middle initial, 11 for SSN/TIN.
        /// </summary>
        public string Covered_FirstName13_
        {
            get
            {
                return _Covered_FirstName13_?.Truncate(40);
            }

            set
            {
                _Covered_FirstName13_ = value?.Truncate(40);
            }
        }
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
        public string Covered_LastName13_
        {
            get
            {
                return _Covered_LastName13_?.Truncate(40);
            }

            set
            {
                _Covered_LastName13_ = value?.Truncate(40);
            }
        }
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
        /// <summary>
        /// These are the same nullable date and month flags as row 12, so code reading them must
        /// handle null.
        /// </summary>
        public DateTime? Covered_DOB13_ { get; set; }
        public bool? Covered_all_12_months13_ { get; set; }
        public bool? Jan13_ { get; set; }
        public bool? Feb13_ { get; set; }
        public bool? Mar13_ { get; set; }
        public bool? Apr13_ { get; set; }
        public bool? May13_ { get; set; }
        public bool? Jun13_ { get; set; }
        public bool? Jul13_ { get; set; }
        public bool? Aug13_ { get; set; }
        public bool? Sep13_ { get; set; }
        public bool? Oct13_ { get; set; }
        public bool? Nov13_ { get; set; }
        public bool? Dec13_ { get; set; }
        /// <summary>
        /// Void_ and Corrected_ are nullable flags with no logic here, and Validate does not check
        /// them.
        /// </summary>
        public bool? Void_ { get; set; }
        public bool? Corrected_ { get; set; }


        #endregion



        #region Derived Properties
        /// <summary>
        /// A fresh CityStateZipCountryFormatter rebuilds this string on every read from the current
        /// ALE address parts. It has no setter and nothing is cached, so it reflects the latest
        /// values.
        /// </summary>
        public string ALE_city_state_country_zip_
        {
            get
            {
                CityStateZipCountryFormatter p = new CityStateZipCountryFormatter();

                p.Country = ALE_Country_;
                p.Zip = ALE_ZIP_Foreign_;
                p.State = ALE_State_province_;
                p.City = ALE_City_Town_;

                return p.Format();
            }
        }

        /// <summary>
        /// This is read-only and rebuilt on each access from the employee name parts. It stays in
        /// step with the IFireFormRecipient name members below, which write the same fields.
        /// </summary>
        public string Employee_First_Middle_Last_
        {
            get
            {
                FullNameFormatter p = new FullNameFormatter();

                p.Middle = Employee_Middle_name_;
                p.First = Employee_First_name_;
                                                p.Last = Employee_Last_name_;
                p.Suffix = Employees_suffix_;



                return p.Format();
            }
        }

        /// <summary>
        /// Joins the employee's two street lines. Emploee_Street_Address2 is the same field that
        /// IFireFormRecipient.StreetAddress2 reads and writes.
        /// </summary>
        public string Employee_combined_address_
        {
            get
            {
                FullStreetAddressFormatter p = new FullStreetAddressFormatter();

                p.Street1 = Employee_Street_Addresses;
                p.Street2 = Emploee_Street_Address2;

                return p.Format();
            }
        }

        /// <summary>
        /// The employer street lines come from ALE_Street_Addresses and Employers_address_2, the
        /// same pair mapped to IFireFormPayer.StreetAddress and StreetAddress2.
        /// </summary>
        public string Employer_combined_address_
        {
            get
            {
                FullStreetAddressFormatter p = new FullStreetAddressFormatter();

                p.Street1 = ALE_Street_Addresses;
                p.Street2 = Employers_address_2;

                return p.Format();
            }
        }
        /// <summary>
        /// Works like the ALE version above but over the employee's country, ZIP, state and city
        /// fields.
        /// </summary>
        public string Employee_city_state_country_zip_
        {
            get
            {
                CityStateZipCountryFormatter p = new CityStateZipCountryFormatter();

                p.Country = Employee_Country_;
                p.Zip = Employee_ZIP_Foreign_Code_;
                p.State = Employee_State_Province_;
                p.City = Employee_City_town_;

                return p.Format();
            }
        }
        #endregion

        #region Federal Requirements

        #region Payer Fields
        /// <summary>
        /// As an explicit implementation this is reachable only through an IFireFormPayer
        /// reference. It maps the payer TIN onto Employer_EIN_, so setting it here overwrites the
        /// form's own EIN.
        /// </summary>
        string IFireFormPayer.TinNumber
        {
            get
            {
                return Employer_EIN_;
            }
            set
            {
                Employer_EIN_ = value;
            }
        }

        /// <summary>
        /// Payer name, address, city, state, postal code and country map to the ALE_ fields. Code
        /// filling payer data through the interface therefore writes the same storage the address
        /// formatter above reads.
        /// </summary>
        string IFireFormPayer.Name
        {
            get
            {
                return ALE_Name;
            }
            set
            {
                ALE_Name = value;
            }
        }

        string IFireFormPayer.StreetAddress
        {
            get
            {
                return ALE_Street_Addresses;
            }
            set
            {
                ALE_Street_Addresses = value;
            }
        }

        string IFireFormPayer.StreetAddress2
        {
            get
            {
                return Employers_address_2;
            }
            set
            {
                Employers_address_2 = value;
            }
        }

        string IFireFormPayer.City
        {
            get
            {
                return ALE_City_Town_;
            }
            set
            {
                ALE_City_Town_ = value;
            }
        }

        string IFireFormPayer.State
        {
            get
            {
                return ALE_State_province_;
            }
            set
            {
                ALE_State_province_ = value;
            }
        }

        string IFireFormPayer.PostalCode
        {
            get
            {
                return ALE_ZIP_Foreign_;
            }
            set
            {
                ALE_ZIP_Foreign_ = value;
            }
        }

        string IFireFormPayer.Country
        {
            get
            {
                return ALE_Country_;
            }
            set
            {
                ALE_Country_ = value;
            }
        }

        /// <summary>
        /// Phone comes from Employer_Tel_number_ and email from Payer_email_. Validate registers
        /// both as payer fields but adds no check for them.
        /// </summary>
        string IFireFormPayer.PhoneNumber
        {
            get
            {
                return Employer_Tel_number_;
            }
            set
            {
                Employer_Tel_number_ = value;
            }
        }

        string IFireFormPayer.Email
        {
            get
            {
                return Payer_email_;
            }
            set
            {
                Payer_email_ = value;
            }
        }
        #endregion

        #region Recipient Fields

        /// <summary>
        /// The recipient TIN maps to Employee_SSN_, which Validate lists as a recipient field
        /// without adding a check for it.
        /// </summary>
        string IFireFormRecipient.TinNumber
        {
            get
            {
                return Employee_SSN_;
            }
            set
            {
                Employee_SSN_ = value;
            }
        }

        /// <summary>
        /// The recipient name members map one-to-one onto the employee name fields that
        /// Employee_First_Middle_Last_ combines.
        /// </summary>
        string IFireFormRecipient.FirstName
        {
            get
            {
                return Employee_First_name_;
            }
            set
            {
                Employee_First_name_ = value;
            }
        }

        string IFireFormRecipient.MiddleName
        {
            get
            {
                return Employee_Middle_name_;
            }
            set
            {
                Employee_Middle_name_ = value;
            }
        }

        string IFireFormRecipient.LastName
        {
            get
            {
                return Employee_Last_name_;
            }
            set
            {
                Employee_Last_name_ = value;
            }
        }

        string IFireFormRecipient.Suffix
        {
            get
            {
                return Employees_suffix_;
            }
            set
            {
                Employees_suffix_ = value;
            }
        }

        string IFireFormRecipient.StreetAddress1
        {
            get
            {
                return Employee_Street_Addresses;
            }
            set
            {
                Employee_Street_Addresses = value;
            }
        }

        string IFireFormRecipient.StreetAddress2
        {
            get
            {
                return Emploee_Street_Address2;
            }
            set
            {
                Emploee_Street_Address2 = value;
            }
        }

        string IFireFormRecipient.City
        {
            get
            {
                return Employee_City_town_;
            }
            set
            {
                Employee_City_town_ = value;
            }
        }

        string IFireFormRecipient.State
        {
            get
            {
                return Employee_State_Province_;
            }
            set
            {
                Employee_State_Province_ = value;
            }
        }

        string IFireFormRecipient.PostalCode
        {
            get
            {
                return Employee_ZIP_Foreign_Code_;
            }
            set
            {
                Employee_ZIP_Foreign_Code_ = value;
            }
        }

        string IFireFormRecipient.Country
        {
            get
            {
                return Employee_Country_;
            }
            set
            {
                Employee_Country_ = value;
            }
        }

        /// <summary>
        /// Recipient phone and email map to Recipient_phone_ and Recipient_email_, which have no
        /// other use in this file besides their field names in Validate.
        /// </summary>
        string IFireFormRecipient.PhoneNumber
        {
            get
            {
                return Recipient_phone_;
            }
            set
            {
                Recipient_phone_ = value;
            }
        }

        string IFireFormRecipient.Email
        {
            get
            {
                return Recipient_email_;
            }
            set
            {
                Recipient_email_ = value;
            }
        }

        #endregion
        #endregion

        /// <summary>
        /// Returns a ValidationResult carrying this form's Id, an overall pass flag and the summary
        /// string. _formErrors is emptied at the start, while _payerFields and _recipientFields are
        /// added to on every call.
        /// </summary>
        public ValidationResult Validate()
        {
            // Clearing first keeps results from an earlier call from being counted again.
            _formErrors.Clear();

            #region Payer Requirements
            // Every payer field name is registered whether or not it is checked. Any failed result
            // on one of these names marks the payer as invalid. Here only ALE_Name, ALE_City_Town_
            // and ALE_ZIP_Foreign_ get an IsRequired check.
            _payerFields.Add("Employer_EIN_");
            _formErrors.Add(Validators.IsRequired(ALE_Name, "ALE_Name"));
            _payerFields.Add("ALE_Name");

            _payerFields.Add("ALE_Street_Addresses");
            _payerFields.Add("Employers_address_2");
            _formErrors.Add(Validators.IsRequired(ALE_City_Town_, "ALE_City_Town_"));
            _payerFields.Add("ALE_City_Town_");

            _payerFields.Add("ALE_State_province_");
            _formErrors.Add(Validators.IsRequired(ALE_ZIP_Foreign_, "ALE_ZIP_Foreign_"));
            _payerFields.Add("ALE_ZIP_Foreign_");

            _payerFields.Add("ALE_Country_");
            _payerFields.Add("Employer_Tel_number_");
            _payerFields.Add("Payer_email_");

            #endregion

            #region Recipient Requirements
            // Last name gets both IsRequired and Recipient_Name, so one field can yield two
            // results. State and ZIP are required, and country goes through Recipient_Countries.
            // First name and middle initial have format checks only.
            _recipientFields.Add("Employee_SSN_");
            _formErrors.Add(Validators.Recipient_Name(Employee_First_name_, "Employee_First_name_"));
            _recipientFields.Add("Employee_First_name_");

            _formErrors.Add(Validators.Recipient_Middle_Initial(Employee_Middle_name_, "Employee_Middle_name_"));
            _recipientFields.Add("Employee_Middle_name_");

            // Both results for Employee_Last_name_ land in the same group below. Different failing
            // messages are joined as A|B, and an identical message appears once.
            _formErrors.Add(Validators.IsRequired(Employee_Last_name_, "Employee_Last_name_"));
            _formErrors.Add(Validators.Recipient_Name(Employee_Last_name_, "Employee_Last_name_"));
            _recipientFields.Add("Employee_Last_name_");

            _recipientFields.Add("Employees_suffix_");

            _recipientFields.Add("Employee_Street_Addresses");
            _recipientFields.Add("Emploee_Street_Address2");
            _recipientFields.Add("Employee_City_town_");

            _formErrors.Add(Validators.IsRequired(Employee_State_Province_, "Employee_State_Province_"));
            _recipientFields.Add("Employee_State_Province_");

            _formErrors.Add(Validators.IsRequired(Employee_ZIP_Foreign_Code_, "Employee_ZIP_Foreign_Code_"));
            _recipientFields.Add("Employee_ZIP_Foreign_Code_");

            _formErrors.Add(Validators.Recipient_Countries(Employee_Country_, "Employee_Country_"));
            _recipientFields.Add("Employee_Country_");

            _recipientFields.Add("Recipient_phone_");
            _recipientFields.Add("Recipient_email_");

            #endregion

            // FormValidation runs after all per-field results are in _formErrors and before they
            // are grouped.
            FormValidation();

            // These three flags start true and are only ever set to false. isValid falls on any
            // failed group, and the other two fall when the failing field is in the payer or
            // recipient list.
            bool isValid = true;
            bool isPayerValid = true;
            bool isRecpientValid = true;


            List<string> messages = new List<string>();
            // This HashSet keeps each distinct message once across the whole form. errorBuilder
            // below dedupes within one field and keeps first-seen order.
            HashSet<string> completeErrors = new HashSet<string>();

            // Only failed results are kept, grouped by Field. A field with both passing and
            // failing checks reports just its failures, and a field with no failures gets no
            // entry.
            var invalidValidatorResults = from q in _formErrors where q.IsValid == false group q by q.Field into g select new { field = g.Key, validators = g.ToList() };



            foreach (var fieldValidators in invalidValidatorResults)
            {
                isValid = false;

                var errorBuilder = new List<string>();

                foreach (var val in fieldValidators.validators)
                {
                    // List.Contains keeps the per-field message list free of repeats, while every
                    // message still reaches completeErrors.
                    if (!errorBuilder.Contains(val.Message))
                    {
                        errorBuilder.Add(val.Message);
                    }
                    completeErrors.Add(val.Message);
                }

                var fullError = String.Join("|", errorBuilder);
                // The two membership tests are independent, so a field name in both lists would
                // clear both flags. A field in neither list affects only isValid.
                if (_payerFields.Contains(fieldValidators.field))
                {
                    isPayerValid = false;
                }

                if (_recipientFields.Contains(fieldValidators.field))
                {
                    isRecpientValid = false;
                }

                // Each entry is a quoted key and value. For example, field ALE_Name with message M
                // gives "ALE_Name":"M".
                messages.Add(String.Format("\"{0}\":\"{1}\"", fieldValidators.field, fullError));

            }

            // The section flags follow all field entries and are written only when false, so the
            // output never carries a true value for them.
            if (!isPayerValid)
            {
                messages.Add(String.Format("\"{0}\":\"{1}\"", "isPayerValid", "false"));

            }
            if (!isRecpientValid)
            {
                messages.Add(String.Format("\"{0}\":\"{1}\"", "isRecipientValid", "false"));
            }

            // The form-wide entry uses the distinct messages across all fields. With no failures,
            // all is empty and no form entry is added.
            var all = String.Join("|", completeErrors);
            if (all.Length > 0)
            {
                messages.Add(String.Format("\"{0}\":\"{1}\"", "form", all));
            }

            // If only ALE_Name fails with message M, the summary is { "ALE_Name":"M",
            // "isPayerValid":"false", "form":"M" }. With no failures it is just the two braces
            // separated by two spaces, and isValid stays true.
            var summary = "{ " + String.Join(", ", messages) + " }";

            return new ValidationResult(this.Id, isValid, summary);
        }
    }
}
