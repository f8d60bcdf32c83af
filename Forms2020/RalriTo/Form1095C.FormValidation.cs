/*
 * Helpers that record validation errors for the 1095-C form. Each adds failed ValidatorResult
 * entries to the shared _formErrors list, one per named field, when its condition signals a broken
 * rule.
 */
using System.Data.SqlClient;
using System.Drawing.Printing;
using DorbeVo;
using DorbeVo.Forms2020;

namespace RalriTo.Forms2020
{
    public partial class Form1095C : I_1095_C, IId, IFormValidation, IFireFormPayer, IFireFormRecipient
    {
        /// <summary>
        /// Cross-field rules of the form; Validate runs it after the field checks. The 1095-C has
        /// none beyond those checks.
        /// </summary>
        private void FormValidation()
        {
        }

        /// <summary>
        /// Records an error when the expression is true, so callers pass the failing condition. If
        /// no fields are passed, nothing is added.
        /// </summary>
        private void ValidateTrue(bool trueExpression, string message, params string[] fields)
        {
            if (trueExpression)
            {
                foreach (var field in fields)
                {
                    // Every field gets its own entry with the same message, so two fields yield
                    // two errors.
                    _formErrors.Add(new ValidatorResult(false, message, field));
                }
            }
        }

        /// <summary>
        /// Mirror of ValidateTrue: it records errors when the expression is false, so callers pass
        /// the condition that must hold.
        /// </summary>
        private void ValidateFalse(bool falseExpression, string message, params string[] fields)
        {
            if (!falseExpression)
            {
                foreach (var field in fields)
                {
                    _formErrors.Add(new ValidatorResult(false, message, field));
                }
            }
        }
    }
}
