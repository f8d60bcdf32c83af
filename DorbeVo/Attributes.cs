using System;

namespace DorbeVo
{
    /// <summary>Marks the interface of one form type; FireFormTypes finds it with FormYear and FormType.</summary>
    [AttributeUsage(AttributeTargets.Interface)]
    public class DataInterfaceAttribute : Attribute { }

    /// <summary>Marks the class that holds one form type's data.</summary>
    [AttributeUsage(AttributeTargets.Class)]
    public class DataObjectAttribute : Attribute { }

    /// <summary>Marks the class that stores one form type's data.</summary>
    [AttributeUsage(AttributeTargets.Class)]
    public class DataOperationsAttribute : Attribute { }

    /// <summary>Names the IDatabaseOperations class that DatabaseOperations makes for a data object.</summary>
    [AttributeUsage(AttributeTargets.Class)]
    public class DataOperationClassAttribute : Attribute
    {
        public Type DataOperationType { get; private set; }
        public DataOperationClassAttribute(Type dataOperationType) { DataOperationType = dataOperationType; }
    }

    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Interface)]
    public class FormYearAttribute : Attribute
    {
        public short Year { get; private set; }
        public FormYearAttribute(short year) { Year = year; }
    }

    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Interface)]
    public class FormTypeAttribute : Attribute
    {
        public string FormType { get; private set; }
        public FormTypeAttribute(string formType) { FormType = formType; }
    }

    /// <summary>The key of a print class, as GetPrintTypes lists it.</summary>
    [AttributeUsage(AttributeTargets.Class)]
    public class PrintAttribute : Attribute
    {
        public string Print { get; private set; }
        public PrintAttribute(string print) { Print = print; }
    }

    [AttributeUsage(AttributeTargets.Interface | AttributeTargets.Class)]
    public class ImportExportTitleAttribute : Attribute
    {
        public string Title { get; private set; }
        public ImportExportTitleAttribute(string title) { Title = title; }
    }

    [AttributeUsage(AttributeTargets.Interface | AttributeTargets.Class | AttributeTargets.Property)]
    public class DisplayOrderAttribute : Attribute
    {
        public int DisplayOrder { get; private set; }
        public DisplayOrderAttribute(int displayOrder) { DisplayOrder = displayOrder; }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class ImportExportColumnNameAttribute : Attribute
    {
        public ImportExportColumnNameAttribute(string columnName) { }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class ImportExportExampleDataAttribute : Attribute
    {
        public ImportExportExampleDataAttribute(string exampleData) { }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class MaxLengthAttribute : Attribute
    {
        public MaxLengthAttribute(int length) { }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class RequiredAttribute : Attribute { }

    [AttributeUsage(AttributeTargets.Property)]
    public class ForceUppercaseAttribute : Attribute { }

    [AttributeUsage(AttributeTargets.Property)]
    public class DefaultValueAttribute : Attribute
    {
        public DefaultValueAttribute(string value) { }
    }

    /// <summary>Names the IFireFormPayer member that a form property stands for.</summary>
    [AttributeUsage(AttributeTargets.Property)]
    public class IPayerAttribute : Attribute
    {
        public IPayerAttribute(string member) { }
    }

    /// <summary>Names the IFireFormRecipient member that a form property stands for.</summary>
    [AttributeUsage(AttributeTargets.Property)]
    public class IRecipientAttribute : Attribute
    {
        public IRecipientAttribute(string member) { }
    }
}
