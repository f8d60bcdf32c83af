/*
 * Exposes a settable 64-bit identifier for entities that carry one.
 */
using System;

namespace DorbeVo
{
    public interface IId
    {
        Int64 Id { get; set; }
    }
}
