/*
 * Contract for turning forms plus print parameters into a PDF stream or a printout.
 */
using System.Collections.Generic;
using System.IO;

namespace FireFormPDF
{
    public interface IPrint
    {
        Stream PrintToPDF(List<object> forms, PrintParameters parameters);
        void Print(List<object> forms, PrintParameters parameters);
    }
}
