/*
 * A form with a 64-bit Id that can validate itself.
 */
using System;

namespace DorbeVo
{
    public interface IFormValidation
    {
        Int64 Id { get; set; }

        ValidationResult Validate();
    }
}
