/*
 * Sets up the form's empty collections for validation errors and payer and recipient field names,
 * and supplies a helper that drops a leading underscore when a digit follows it.
 */
using System.Collections.Generic;
using System.Data.SqlClient;


using DorbeVo;
using DorbeVo.Forms2020;

namespace RalriTo.Forms2020
{
    public partial class _1095_B : I_1095_B, IId, IFormValidation, IFireFormPayer, IFireFormRecipient
    {

/// <summary>
/// For example "_1095" becomes "1095", while "_x" or a lone "_" comes back unchanged.
/// </summary>
private string StripLeadingUnderscore(string value)
{
    if (value.Length >= 2 && value[0] == '_' && char.IsDigit(value[1]))
    {
        return value.Substring(1);
    }
    return value;
}

        private List<ValidatorResult> _formErrors = new List<ValidatorResult>();
        private HashSet<string> _payerFields = new HashSet<string>();
        private HashSet<string> _recipientFields = new HashSet<string>();

        
        public _1095_B()
        {
        }

        private static readonly string[] StateFiling = { };
    }
}
