/*
 * Validates a list of forms with PLINQ, calling each form's Validate concurrently, so the result
 * order need not match the input order.
 */
using System.Collections.Generic;
using System.Linq;

namespace DorbeVo
{
    public static class InterfaceExtensions
    {
        public static List<ValidationResult> Validate(this List<IFormValidation> forms)
        {
            return forms.AsParallel().Select(q => q.Validate()).ToList();
        }

        public static List<ValidationResult> Validate(this List<object> forms)
        {
            return forms.AsParallel().Select(q => (q as IFormValidation).Validate()).ToList();
        }
    }
}
