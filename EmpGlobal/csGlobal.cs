/*
 * Builds the "Data Source = path" connection string that Conn returns on each read. GetLocData
 * reads DataLocation.txt from the common application data folder and accepts its path only when
 * that file exists and the path contains "vdb3"; otherwise GetConn falls back to a folder path
 * there.
 */
using System;
using System.Linq;

namespace EmpGlobal
{
    public class csGlobal
    {
        public string Conn 
        { 
            get
            {
                // Runs on every read, so edits to DataLocation.txt take effect at once.
                GetConn();
                return sConn;
            }
        }
        
        private void GetConn()
        {
            if (GetLocData == "")
            {
                sConn = "Data Source = ";
                sConn += System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData);
                sConn += "\\PRIREVEL Time Clock\\";
            }
            else
            {
                // The property is evaluated a second time here, which rereads the file.
                sConn = GetLocData;
            }
        }
        
        private string GetLocData
        {
            get
            {
                string sL = "";
                string sPath = "";
                string sR;
                System.IO.StreamReader r;
                string sRF;
                
                // Cleared on every evaluation, so sErr reflects only the latest read.
                sErr = "";
                sPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData);
                sPath += "\\PRIREVEL Time Clock\\DataLocation.txt";
                if (System.IO.File.Exists(sPath))
                {
                    r = new System.IO.StreamReader(sPath);
                    sR = r.ReadToEnd();
                    sRF = "";
                    r.Close();
                    // The prefix and any line break are stripped so that File.Exists tests the bare path.
                    sRF = sR.Replace("Data Source = ", "").Trim();
                    if (System.IO.File.Exists(sRF))
                    {
                        if (sRF.Contains("vdb3"))
                        {
                            sR = "Data Source = " + sRF;
                            sL = sR;
                        }
                    }
                    // Only a present but rejected file sets sErr; with no DataLocation.txt it
                    // stays empty.
                    if (sL == "") sErr = "The saved data location " + sRF + " cannot be used; the local database is used instead.";
                }
                return sL;
            }
        }

        string sConn = "";
        // Set by Conn when DataLocation.txt names no usable database file; empty otherwise.
        public string sErr = "";
    }
}
