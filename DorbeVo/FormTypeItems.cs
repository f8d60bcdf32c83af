using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;

namespace DorbeVo
{
    /// <summary>
    /// Items belonging to group by form type
    /// </summary>
    public class FormtypeItems
    {
        /// <summary>
        /// Parameterless constructor kept private so outside code must supply a type and items.
        /// </summary>
        FormtypeItems() {
        
        }
        /// <summary>
        /// Accepts either a data interface or a data object type; an object type is swapped for the
        /// interface it implements that carries DataInterfaceAttribute.
        /// </summary>
        public FormtypeItems(Type interfaceType, List<object> items)
        {
            this.Type = interfaceType;

            // Attributes are matched by class name rather than by type.
            var attribute = interfaceType.CustomAttributes.FirstOrDefault(q => q.AttributeType.Name.Equals("DataObjectAttribute"));

            if (attribute != null)
            {
                //it is actually the data object type given

                //get the data interface type
                //search for attribute defined, with "data interface"
                var foundType = this.Type.GetInterfaces().Where(q =>
                     q.CustomAttributes.Any(w => w.AttributeType.Name.Equals("DataInterfaceAttribute"))).FirstOrDefault();

                if (foundType != null)
                {
                    this.Type = foundType;
                }

            }

            //because it is imported into CSV; instead of operating against nice title for user selection in export GUI in repository data service
            var importExportTitleAttribute = (ImportExportTitleAttribute) this.Type.GetCustomAttribute(typeof(ImportExportTitleAttribute));

            // Empty string when there is no title attribute.
            this.Formtype = importExportTitleAttribute!=null? importExportTitleAttribute.Title : "";

            var displayOrderAttribute = (DisplayOrderAttribute)this.Type.GetCustomAttribute(typeof(DisplayOrderAttribute));

            this.DisplayOrder = displayOrderAttribute != null ? displayOrderAttribute.DisplayOrder : 0;

            // The final type must carry FormYearAttribute, or the next line throws.
            var formYearAttribute = (FormYearAttribute)this.Type.GetTypeInfo().GetCustomAttribute(typeof(FormYearAttribute));

            this.FormYear = formYearAttribute.Year;
                        
            this.Items = items;
        }

        public int DisplayOrder { get; set; }

        public string Formtype { get; set; }

        public short FormYear { get; set; }


        public Type Type { get; set; }

        public List<object> Items { get; private set; }

    }

    public static class SplitItemsByFormtype
    {
        /// <summary>
        /// Makes one group for each distinct concrete type of a known interface, in first-seen
        /// order; unknown types are dropped and an empty list gives no groups.
        /// </summary>
        public static List<FormtypeItems> Split(short formYear, List<object> objects)
        {
            var result = new List<FormtypeItems>();
                        
            //filter on only those we know; because database has some other tables in db
            var knownTypes = FireFormTypes.GetDataObjectTypesDictionary(formYear).Keys; //the keys of this dictionary are the interfaces

            var distinctTypes = objects.Select(q => q.GetType()).Distinct();

            var knownDistinctTypes = distinctTypes.Where(q => knownTypes.Any(r => r.IsAssignableFrom(q)))
                .ToList();

            foreach (var type in knownDistinctTypes)
            {
                ExtractItems(objects, type, result);

            }

            return result;
        }

        static void ExtractItems(List<object> objects, Type type, List<FormtypeItems> result)
        {
            // IsAssignableFrom also pulls in subclasses, so an object can land in both its own
            // group and its base type's group.
            var found = objects.Where(q => type.IsAssignableFrom(q.GetType())).ToList();

            if (found.Count > 0)
            {
                result.Add(new FormtypeItems(type, found));
            }
        }
    }
}
