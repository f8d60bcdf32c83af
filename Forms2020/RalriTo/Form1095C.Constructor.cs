/*
 * Keeps this part's shared members: an empty state-filing array, an underscore-stripping helper,
 * and error and field-name collections that start empty.
 */
using System.Collections.Generic;
using DorbeVo;
using DorbeVo.Forms2020;

namespace RalriTo.Forms2020
{
  public partial class Form1095C : I_1095_C, IId, IFormValidation, IFireFormPayer, IFireFormRecipient
  {

#region Helper methods
    private static readonly string[] StateFiling = new string[0];

    /// <summary>
    /// Drops a leading underscore only when a digit follows, so "_5x" becomes "5x" while "_a" and
    /// "_" come back unchanged.
    /// </summary>
    private string StripLeadingUnderscore(string value
    )
    {
      if (value.Length >= 2)
      {
        if ((value[0] == '_') && char.IsDigit(value[1]))
          return value.Substring(1);
      }

      return value;
    }
#endregion

    private List<ValidatorResult> _formErrors = new List<ValidatorResult>();
    private HashSet<string> _payerFields = new HashSet<string>();
    private HashSet<string> _recipientFields = new HashSet<string>();

    public Form1095C()
    {
    }

  }
}
