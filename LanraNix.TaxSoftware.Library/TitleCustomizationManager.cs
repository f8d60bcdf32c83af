/*
 * Picks one of three product flavors from the running process's name and returns the matching icon
 * file, background image, window title and list of tax-form menu entries. The constructor sets the
 * flavor once, and each getter then switches on it. When no flavor matched, the getters return an
 * empty string or a new empty list. The three form lists are built for each instance and handed
 * out by reference, so callers share them.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;

namespace LanraNix.TaxSoftware.Library
{
  public  class TitleCustomizationManager
    {
        private IList<string> _lslinkMenuItems;
        private IList<string> _tfpMenuItems;
        private IList<string> _acaMenuItems;
        /// <summary>
        /// Stays null when the executable name contains none of the three keys; a switch on null
        /// falls through to default.
        /// </summary>
        private string applicationContext;
        public TitleCustomizationManager()
        {
            string exename = GetNameOfExecutable().ToLower();

            // Order matters: a name holding several keys takes the first one checked. For example,
            // "LSLink_ACA.exe" lowercases to "lslink_aca.exe" and yields "lslink", not "aca".
            if (exename.Contains("lslink"))
                applicationContext = "lslink";
            else if (exename.Contains("tfp"))
                applicationContext = "tfp";
            else if (exename.Contains("aca"))
                applicationContext = "aca";

            string[] strarrlslink = { "1098", "1098-E", "1098-T", "1099-A", "1099-B", "1099-C", "1099-CAP", "1099-DIV", "1099-G", "1099-INT", "1099-LTC", "1099-MISC", "1099-OID", "1099-PATR", "1099-Q", "1099-R", "1099-S", "1099-SA", "3921", "3922", "5498", "5498-ESA", "5498-SA", "W-2G", "1096 (Summary form for above tax forms)", "W-2", "W-3 (Summary form for W-2)", "W-2C", "W-3C (Summary form for W-2C)", "1095-B", "1095-C", "1094-B", "1094-C" };
            this._lslinkMenuItems = new List<string>(strarrlslink);

            string[] strarrTfp = { "1098", "1098-T", "1099-B", "1099-C", "1099-DIV", "1099-INT", "1099-MISC", "1099-R", "1099-S", "1096 (Summary form for above tax forms)", "W-2", "W-3 (Summary form for W-2)" };
           this._tfpMenuItems = new List<string>(strarrTfp);

            string[] strarrACA = {  "1095-B", "1095-C", "1094-B (Summary form for 1095 - B)" ,"1094-C (Summary form for 1095-C)"};
            _acaMenuItems = new List<string>(strarrACA);


        }

        public string GetNameOfExecutable()
        {

            // Removing ".vshost" lets the debugger hosting process map to the same flavor as the
            // real executable.
            return (Process.GetCurrentProcess().ProcessName).Replace(".vshost", "") + ".exe";
        }
        public string GetIcon()
        {
            switch (applicationContext)
            {
                case "lslink":
                    return "LSL_App.ico";

                case "aca":
                    return "ACA_App.ico";

                case "tfp":
                    return "TFP_App.ico";

                default:
                    return string.Empty;
            }
        }
        public string GetBackgroundImage()
        {
            switch (applicationContext)
            {
                case "lslink":
                    return "LSL_Background.jpg";

                case "aca":
                    return "ACA_Background.jpg";

                case "tfp":
                    return "TFP_Background.jpg";

                default: return
                        string.Empty;
            }
        }
        /// <summary>
        /// The stored list itself is returned, so changes a caller makes persist for later calls on
        /// this instance.
        /// </summary>
        public IList<string> GetMenuItems()
        {
            switch (applicationContext)
            {
                case "lslink":
                    return _lslinkMenuItems;

                case "aca":
                    return _acaMenuItems;

                case "tfp":
                    return _tfpMenuItems;

                default:
                    return new List<string>();
            }
        }
        public string GetTitle()
        {
            switch (applicationContext)
            {
                case "lslink":
                    return "LaserLink for 2020";
                    
                case "aca":
                    return "2020 ACA Software by LanraNix";
        

                case "tfp":
                    return "TFP for 2020";

                default:
                    return string.Empty;
            }
        }
        /// <summary>
        /// Returns the flavor key ("lslink", "aca", "tfp") or null, not a numeric version.
        /// </summary>
        public string GetSoftwareVersion()
        {
            return this.applicationContext;
        }
    }
}
