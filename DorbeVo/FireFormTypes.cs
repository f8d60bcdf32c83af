using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.IO;

using FireFormPDF;

namespace DorbeVo
{
    /// <summary>
    /// Registry of form types found by reflection in the loaded Forms*.dll libraries, filled once
    /// and kept for the life of the process.
    /// </summary>
    public static class FireFormTypes
    {
        static bool isLoaded = false;
 
        /// <summary>
        /// Runs only once; libraries added to the folder later are not picked up.
        /// </summary>
        static void LoadAllAssemblies()
        {
            if (isLoaded) { return; }

            //https://stackoverflow.com/questions/8346021/reflection-load-all-assemblies-in-current-folder

            List<Assembly> loadedAssemblies = AppDomain.CurrentDomain.GetAssemblies()
                .Where(p => p.IsDynamic == false).ToList(); 

            var currentDirectory = System.IO.Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location);

            var directory = new DirectoryInfo(currentDirectory);
            // The pattern is matched against file names in the program's own folder, without
            // subfolders.
            var files = directory.GetFiles("Forms*.dll", SearchOption.TopDirectoryOnly).ToList(); //must start with Form

            foreach (var fileinfo in files)
            {
                var file = Path.GetFileName(fileinfo.FullName);
                // Compared by file name only, so a library already loaded from another path is not
                // loaded a second time.
                if (!loadedAssemblies.Any((q) => 
                    Path.GetFileName(q.CodeBase).Equals(file))) //if name differs in path, but is the same file 
                {
                    // A file that cannot be loaded is skipped, and the other form libraries are
                    // still found.
                    try
                    {
                        Assembly.LoadFrom(fileinfo.FullName);
                    }
                    catch { }

                    //update loaded assemblies
                    loadedAssemblies = AppDomain.CurrentDomain.GetAssemblies()
                        .Where(p => p.IsDynamic == false).ToList();
                }
            }

            // Set even when some loads failed, so failed files are not retried.
            isLoaded = true;
        }


        static List<Type> _dataInterfaceTypes = new List<Type>();
        static List<Type> _dataObjectTypes = new List<Type>();
        static List<Type> _dataOperationsTypes = new List<Type>();

        static Dictionary<Type, Type> _dataObjectTypesDict = new Dictionary<Type, Type>();

        static List<Type> _PrintTypes = new List<Type>();
 
        /// <summary>
        /// Form year, then data interface type, then data object type; only interfaces that found a
        /// matching object type appear here.
        /// </summary>
        static Dictionary<int, Dictionary<Type, Type>> _dataObjectTypesByYearDict = new Dictionary<int, Dictionary<Type, Type>>();

        /// <summary>
        /// Called by application startup
        /// To init types to load types. Later calls to InitDataTypes do nothing.(No need to call multiple times).
        /// </summary>
        public static void InitDataTypes()
        {
            LoadAllAssemblies();  //load all forms*.dll assemblies to find IPrint, DataInterface, DataObjects types in every assembly

            //Find all Print types based on Print attribute
            if (_PrintTypes.Count == 0)
            {
                var PrintTypes = AppDomain.CurrentDomain.GetAssemblies()
                    .SelectMany(s => s.GetTypes())
                    .Where(p => p.GetCustomAttributes().Any(a => a.GetType() == typeof(PrintAttribute))
                    && p.GetCustomAttributes().Any(a => a.GetType() == typeof(FormYearAttribute))
                    && p.GetCustomAttributes().Any(a => a.GetType() == typeof(FormTypeAttribute)))
                    .ToList();
                
                _PrintTypes.AddRange(PrintTypes);
            }


            //Find all DataInterface types based on DataInterface attribute
            if (_dataInterfaceTypes.Count == 0)
            {
                var dataInterfaceTypes = AppDomain.CurrentDomain.GetAssemblies()
                    .SelectMany(s => s.GetTypes())
                    .Where(p => p.IsInterface && p.GetCustomAttributes().Any(a => a.GetType() == typeof(DataInterfaceAttribute))
                    && p.GetCustomAttributes().Any(a => a.GetType() == typeof(FormYearAttribute))
                    && p.GetCustomAttributes().Any(a => a.GetType() == typeof(FormTypeAttribute)))
                    .ToList();

                _dataInterfaceTypes.AddRange(dataInterfaceTypes);

            }

            //Find all DataObject types based on DataObject attribute
            if (_dataObjectTypes.Count == 0)
            {
                var dataObjectTypes = AppDomain.CurrentDomain.GetAssemblies()
                    .SelectMany(s => s.GetTypes())
                    .Where(p => !p.IsInterface && p.GetCustomAttributes().Any(a => a.GetType() == typeof(DataObjectAttribute))
                    && p.GetCustomAttributes().Any(a => a.GetType() == typeof(FormYearAttribute))
                    && p.GetCustomAttributes().Any(a => a.GetType() == typeof(FormTypeAttribute)))
                    .ToList();

                _dataObjectTypes.AddRange(dataObjectTypes);

            }

            //Find all DataOperation types based on DataOperationsAttribute
            if (_dataOperationsTypes.Count == 0)
            {
                var dataOperationsTypes = AppDomain.CurrentDomain.GetAssemblies()
                    .SelectMany(s => s.GetTypes())
                    .Where(p => !p.IsInterface && p.GetCustomAttributes().Any(a => a.GetType() == typeof(DataOperationsAttribute))
                    && p.GetCustomAttributes().Any(a => a.GetType() == typeof(FormYearAttribute))
                    && p.GetCustomAttributes().Any(a => a.GetType() == typeof(FormTypeAttribute)))
                    .ToList();

                _dataOperationsTypes.AddRange(dataOperationsTypes);

            }

            //Hookup DataInterface types to DataObject types
            if (_dataObjectTypesDict.Count == 0)
            {

                //Build dictionary for each form type (between DataInterface type and corresponding DataObject type)

                foreach(var dataInterfaceType in _dataInterfaceTypes)  //need the _types defined for assemnblies
                {
                    // Both attributes are required by the filter above, so these casts are not
                    // null.
                    var formtype = (dataInterfaceType.GetCustomAttribute(typeof(FormTypeAttribute)) as FormTypeAttribute).FormType;
                    var formYear = (dataInterfaceType.GetCustomAttribute(typeof(FormYearAttribute)) as FormYearAttribute).Year; //defined only once per DataInterface
 
                    // When more than one data object type has the same form type and year, the
                    // first one found wins.
                    var dataObjectType = _dataObjectTypes.Where(p => (p.GetCustomAttribute(typeof(FormTypeAttribute)) as FormTypeAttribute).FormType == formtype //may be defined multiple times
                        && (p.GetCustomAttribute(typeof(FormYearAttribute)) as FormYearAttribute).Year == formYear).FirstOrDefault();

                    if (dataObjectType != null) //must be added
                    {
                        // Add throws if the interface is already a key, which cannot happen here
                        // because each interface is visited once.
                        _dataObjectTypesDict.Add(dataInterfaceType, dataObjectType); //for Get List of Types, takes types from interfaces
                        
                        //for db retrieval, based on year
                        if (!_dataObjectTypesByYearDict.ContainsKey(formYear))
                        {
                            _dataObjectTypesByYearDict.Add(formYear, new Dictionary<Type, Type>());
                        }

                        var formYearDict = _dataObjectTypesByYearDict[formYear];

                        formYearDict.Add(dataInterfaceType, dataObjectType);
                    }
                }


            }

        }
        /// <summary>
        /// Guards the lazy start-up and reads in the public getters; InitDataTypes on its own and
        /// GetPrintFromPrintFormSelect do not take it.
        /// </summary>
        static object _typeLock = new object();


        /// <summary>
        /// Gets list of form years
        /// </summary>
        /// <returns></returns>
        public static List<short> GetFormYears()
        {
            lock (_typeLock)
            {
                InitDataTypes();

                //get list of distinct years, in ascending order
                var formYears = _PrintTypes.Select(q => (q.GetCustomAttribute(typeof(FormYearAttribute)) as FormYearAttribute).Year)
                    .Distinct().OrderBy(q => q);

                return new List<short>(formYears);
            }

        }


        /// <summary>
        /// Gets list of Form file types in order by DisplayOrder attribute
        /// </summary>
        /// <param name="formYear"></param>
        /// <returns></returns>
        public static List<string> GetFormTypes(short formYear)
        {
            lock (_typeLock)
            {
                InitDataTypes();

                if (!_dataObjectTypesByYearDict.ContainsKey(formYear))
                {
                    return new List<string>(); //empty
                }

                var types = _dataObjectTypesByYearDict[formYear].Keys; //Data interface types

                var formTypes = types.Select(q => new { FormType = (q.GetCustomAttribute(typeof(FormTypeAttribute)) as FormTypeAttribute).FormType, 
                    DisplayOrder = (q.GetCustomAttribute(typeof(DisplayOrderAttribute)) as DisplayOrderAttribute).DisplayOrder })
                    .Distinct().OrderBy(q => q.DisplayOrder).Select(q=>q.FormType);

                return new List<string>(formTypes);
            }
        }


        /// <summary>
        /// Returns the Print keys of every print type for this year and form type, in discovery
        /// order; an empty list when nothing matches.
        /// </summary>
        public static List<string> GetPrintTypes(short formYear, string formType)
        {
            lock (_typeLock)
            {
                InitDataTypes();
                var formPrintTypes = _PrintTypes.Where
                    (q => (q.GetCustomAttribute(typeof(FormTypeAttribute)) as FormTypeAttribute).FormType == formType
                    && (q.GetCustomAttribute(typeof(FormYearAttribute)) as FormYearAttribute).Year == formYear)
                    .Select(q => (q.GetCustomAttribute(typeof(PrintAttribute)) as PrintAttribute).Print).ToList();

                return new List<string>(formPrintTypes);


            }
        }


        public static List<Type> GetDataObjectTypes()
        {
            lock (_typeLock)
            {
                InitDataTypes();

                return new List<Type>(_dataObjectTypes);
            }
        }

        public static List<Type> GetDataOperationsTypes()
        {
            lock (_typeLock)
            {
                InitDataTypes();

                return new List<Type>(_dataOperationsTypes);
            }
        }


        /// <summary>
        /// Gets mapping of data interface to data object for specified form year
        /// </summary>
        /// <param name="formYear"></param>
        /// <returns></returns>
        public static Dictionary<Type, Type> GetDataObjectTypesDictionary(short formYear)
        {
            lock (_typeLock)
            {
                InitDataTypes();

                if (!_dataObjectTypesByYearDict.ContainsKey(formYear))
                {
                    return new Dictionary<Type, Type>(); //empty
                }

                return new Dictionary<Type, Type>(_dataObjectTypesByYearDict[formYear]);

            }
        }

        /// <summary>
        /// Gets new data object instance from Data interface name
        /// </summary>
        /// <param name="formYear"></param>
        /// <param name="interfaceName"></param>
        /// <returns></returns>
        public static Object GetNewFromInterfaceName(short formYear, string interfaceName)
        {
            lock (_typeLock)
            {
                InitDataTypes();

                if (_dataObjectTypesByYearDict.ContainsKey(formYear))
                {
                    var formYearDict = _dataObjectTypesByYearDict[formYear];

                    var pair = formYearDict.Where(p => p.Key.Name.Equals(interfaceName)).Select(p => p.Value).FirstOrDefault();

                    if (pair != null)
                    {
                        var obj = Activator.CreateInstance(pair);

                        return obj;
                    }
                }
            }

            return null;
        }

        /// <summary>
        /// Creates new data object of data object type from form type name (from attribute of type)
        /// </summary>
        /// <param name="formYear"></param>
        /// <param name="formType"></param>
        /// <returns></returns>
        public static Object GetNewFromFormType(short formYear, string formType)
        {
            lock (_typeLock)
            {
                InitDataTypes();

                if (_dataObjectTypesByYearDict.ContainsKey(formYear))
                {
                    var formYearDict = _dataObjectTypesByYearDict[formYear];

                    var pair = formYearDict.Where(p => (p.Key.GetCustomAttribute(typeof(FormTypeAttribute)) as FormTypeAttribute).FormType.Equals(formType)).Select(p => p.Value).FirstOrDefault();

                    if (pair != null)
                    {
                        var obj = Activator.CreateInstance(pair);

                        return obj;
                    }
                }
            }

            return null;
        }

        /// <summary>
        /// Gets IPrint for specified print file name key
        /// </summary>
        /// <param name="printFormSelect"></param>
        /// <returns></returns>
        public static IPrint GetPrintFromPrintFormSelect(string printFormSelect)
        {
            var printType = _PrintTypes.Where(q => (q.GetCustomAttribute(typeof(PrintAttribute)) as PrintAttribute).Print == printFormSelect).FirstOrDefault();

            if (printType != null)
            {
                var print = (IPrint)Activator.CreateInstance(printType);

                return print;

            }

            return null;
        }

        /// <summary>
        /// Gets default print parameters
        /// </summary>
        /// <param name="isDraft"></param>
        /// <returns></returns>
        public static PrintParameters GetDefaultPrintParameters(bool isDraft)
        {

            var parameters = new PrintParameters();

            parameters.FormKind = PrintParameters.FormKindEnum.OneRecipientPerPage;

            parameters.PrintType = PrintParameters.PrintTypeEnum.BackgroundIncluded; //CA, BC, MO with black overlay
          


            parameters.PrePrintedOffset = new System.Drawing.Point(0, 0); //forms init with background images should have wider shift compared to pre-printed
            parameters.PrePrintedSizeOffset = new System.Drawing.Point(0, 0); //forms init with background images should have wider shift compared to pre-printed

            parameters.IsDraft = isDraft;
            return parameters;

        }



    }
}
