/*
 * Appends one failed ValidatorResult per named field to the shared _formErrors collection when a
 * condition signals an error.
 */
using DorbeVo;
using DorbeVo.Forms2020;

namespace RalriTo.Forms2020
{
    public partial class _1095_B : I_1095_B, IId, IFormValidation, IFireFormPayer, IFireFormRecipient
    {
        #region Form Validation
        /// <summary>
        /// Records errors when the condition is true; two fields give two entries with the same
        /// message, and no fields add nothing.
        /// </summary>
        private void ValidateTrue(bool trueExpression, string message, params string[] fields)
        {
            if (trueExpression)
            {
                foreach (string s in fields)
                {
                    _formErrors.Add(new ValidatorResult(false, message, s));
                }
            }
        }

        /// <summary>
        /// Records errors only when the condition is false.
        /// </summary>
        private void ValidateFalse(bool falseExpression, string message, params string[] fields)
        {
            if (!falseExpression)
            {
                foreach (string s in fields)
                {
                    _formErrors.Add(new ValidatorResult(false, message, s));
                }
            }
        }
        #endregion
    }
}
