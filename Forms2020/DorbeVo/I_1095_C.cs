/*
 * Marks I_1095_C as the 2020 1095-C data interface, listed at display order 30, and requires
 * implementers to return StateFilingList as strings.
 */
using System.Collections.Generic;
using DorbeVo;

namespace DorbeVo.Forms2020
{
    [DataInterfaceAttribute]
    [FormYearAttribute(2020)]
    [FormTypeAttribute("1095-C")] // The 1095-C document version that this interface use 
    [ImportExportTitleAttribute("1095-C")]
    [DisplayOrderAttribute(30)]
    public partial interface I_1095_C : IId
    {
        List<string> StateFilingList();
    }
}
