/*
 * Holds a from and a to date as strings. Each setter parses its input with the current culture and
 * stores it in one en-US form, month/day/year and 24-hour hours:minutes, so the getters return
 * that fixed form on any machine.
 */
using System;

namespace EmpTimeClock
{
    public class csDateTimeTools
    {
        private string sFromDate = "";
        private string sToDate = "";

        public string FromDate
        {
            get
            {
                return sFromDate;
            }
            set
            {
                System.Globalization.CultureInfo en_US = new System.Globalization.CultureInfo("en-US");
                // DateTime.Parse throws on text it cannot read, and the stored value stays as it
                // was. Seconds in the input are dropped by the format.
                DateTime dateVal = DateTime.Parse(value, System.Globalization.CultureInfo.CurrentCulture);
                sFromDate = dateVal.ToString("MM/dd/yyyy HH:mm", en_US);
            }
        }

        public string ToDate
        {
            get
            {
                return sToDate;
            }
            set
            {
                System.Globalization.CultureInfo en_US = new System.Globalization.CultureInfo("en-US");
                DateTime dateVal = DateTime.Parse(value, System.Globalization.CultureInfo.CurrentCulture);
                sToDate = dateVal.ToString("MM/dd/yyyy HH:mm", en_US);
            }
        }
    }
}
