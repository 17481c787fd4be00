/*
 * Holds the fields of one time clock record and moves them to and from the database through stored
 * procedure calls on csData, with a new csGlobal giving the connection on each call. The Select
 * methods run a query, keep the whole result in Dataout and copy only the first row into the
 * fields. The Insert and Update methods send the current field values as parameters, and the
 * Insert methods store the new key from csData.InsertID in PlaceHolder. Errors come back through
 * ErrorReturn, copied from csData, not through a return value, so callers must check it after each
 * call.
 */
using System;
using System.Data;
using EmpGlobal;
using EmpData;

namespace EmpTimeClock
{
    /// <summary>
    /// Summary description for csEmpTimeClock.
    /// </summary>
    public class csEmpTimeClock
    {
        /// <summary>
        /// Result table from the last successful Select call. It stays null until one succeeds and
        /// keeps its old contents when a query fails.
        /// </summary>
        private System.Data.DataTable dtDataOut;
        private string sErrorReturn = "";
        /// <summary>
        /// Record key: the Select and Update calls read it, and the Insert calls overwrite it with
        /// the id that csData returns.
        /// </summary>
        private long lngPlaceHolder = 0;
        private long lngEmpID = 0;
        private long lngZoneID = 0;
        /// <summary>
        /// Both times default to the moment the object is built, so an insert or update sent
        /// without setting them records that moment.
        /// </summary>
        private System.DateTime dtClockin = DateTime.Now;
        private System.DateTime dtClockOut = DateTime.Now;
        private long lngTransTypeID = 0;
        private long lngAcctCodeID = 0;
        private string strInAtIPAddr = "";
        private string strOutAtIPAddr = "";
        private string strAtComp = "";
        /// <summary>
        /// Starts true and is set false only by a Select call that finds an empty ClockOut column.
        /// Nothing in this class sets it back to true, so a reused instance stays false after such
        /// a row.
        /// </summary>
        private bool bClockedOut = true;

        public bool ClockedOut
        {
            get
            {
                return this.bClockedOut;
            }
        }

        /// <summary>
        /// Callers may replace the table, but the next successful Select overwrites it.
        /// </summary>
        public System.Data.DataTable Dataout
        {
            get
            {
                return dtDataOut;
            }
            set
            {
                dtDataOut = value;
            }
        }

        /// <summary>
        /// Assigned only when a csData call reports an error and never cleared on success, so a
        /// message from an earlier call stays until the caller resets it.
        /// </summary>
        public string ErrorReturn
        {
            get
            {
                return this.sErrorReturn;
            }
            set
            {
                this.sErrorReturn = value;
            }
        }

        public long PlaceHolder
        {
            get
            {
                return this.lngPlaceHolder;
            }
            set
            {
                this.lngPlaceHolder = value;
            }
        }

        public long EmpID
        {
            get
            {
                return this.lngEmpID;
            }
            set
            {
                this.lngEmpID = value;
            }
        }

        public long ZoneID
        {
            get
            {
                return this.lngZoneID;
            }
            set
            {
                this.lngZoneID = value;
            }
        }

        public System.DateTime Clockin
        {
            get
            {
                return this.dtClockin;
            }
            set
            {
                this.dtClockin = value;
            }
        }

        public System.DateTime ClockOut
        {
            get
            {
                return this.dtClockOut;
            }
            set
            {
                this.dtClockOut = value;
            }
        }

        public long TransTypeID
        {
            get
            {
                return this.lngTransTypeID;
            }
            set
            {
                this.lngTransTypeID = value;
            }
        }

        public long AcctCodeID
        {
            get
            {
                return this.lngAcctCodeID;
            }
            set
            {
                this.lngAcctCodeID = value;
            }
        }

        public string InAtIPAddr
        {
            get
            {
                return this.strInAtIPAddr;
            }
            set
            {
                this.strInAtIPAddr = value;
            }
        }

        public string OutAtIPAddr
        {
            get
            {
                return this.strOutAtIPAddr;
            }
            set
            {
                this.strOutAtIPAddr = value;
            }
        }

        public string AtComp
        {
            get
            {
                return this.strAtComp;
            }
            set
            {
                this.strAtComp = value;
            }
        }

        /// <summary>
        /// Runs the select-all procedure with no arguments. Dataout gets every returned row, but
        /// the fields are filled from row 0 alone, and an empty result leaves all fields at their
        /// previous values.
        /// </summary>
        public void SelectEmpTimeClockAll()
        {
            string sSQL = "sp_EmpTimeClock_Select_All";
            csGlobal gcls = new csGlobal();
            csData clsData = new csData();
            DataRow rowdata = null;

            // Every method builds its own csData, so this object holds no data-access state
            // between calls.
            clsData.ConnVistaDB = gcls.Conn;
            clsData.SQL = sSQL;
            clsData.FillDataTableVistaDB();

            // An empty ErrorReturn from csData means success. Any other text is copied to this
            // object's ErrorReturn, and the fields and Dataout are left untouched.
            if (clsData.ErrorReturn == "")
            {
                dtDataOut = clsData.DataOut;

                if (dtDataOut.Rows.Count > 0)
                {
                    rowdata = dtDataOut.Rows[0];

                    // A database null becomes an empty string through ToString, so each column is
                    // copied only when it has a value. A null column keeps whatever the field held
                    // before; the field is not reset.
                    if (rowdata["PlaceHolder"].ToString() != "")
                        this.PlaceHolder = Convert.ToInt64(rowdata["PlaceHolder"].ToString());

                    if (rowdata["EmpID"].ToString() != "")
                        this.EmpID = Convert.ToInt64(rowdata["EmpID"].ToString());

                    if (rowdata["ZoneID"].ToString() != "")
                        this.ZoneID = Convert.ToInt64(rowdata["ZoneID"].ToString());

                    if (rowdata["Clockin"].ToString() != "")
                        this.Clockin = Convert.ToDateTime(rowdata["Clockin"].ToString());

                    // An empty ClockOut means the record is still open. ClockOut keeps its prior
                    // value (DateTime.Now from construction on a new instance) and ClockedOut
                    // becomes false.
                    if (rowdata["ClockOut"].ToString() != "")
                        this.ClockOut = Convert.ToDateTime(rowdata["ClockOut"].ToString());
                    else
                        this.bClockedOut = false;

                    if (rowdata["TransTypeID"].ToString() != "")
                        this.TransTypeID = Convert.ToInt64(rowdata["TransTypeID"].ToString());

                    if (rowdata["AcctCodeID"].ToString() != "")
                        this.AcctCodeID = Convert.ToInt64(rowdata["AcctCodeID"].ToString());

                    if (rowdata["InAtIPAddr"].ToString() != "")
                        this.InAtIPAddr = rowdata["InAtIPAddr"].ToString();

                    if (rowdata["OutAtIPAddr"].ToString() != "")
                        this.OutAtIPAddr = rowdata["OutAtIPAddr"].ToString();

                    if (rowdata["AtComp"].ToString() != "")
                        this.AtComp = rowdata["AtComp"].ToString();
                }
            }
            else
            {
                this.ErrorReturn = clsData.ErrorReturn;
            }
            clsData = null;
        }

        /// <summary>
        /// Loads one record by key. PlaceHolder must be set before the call, and the row is copied
        /// into the fields by the same rules as in SelectEmpTimeClockAll.
        /// </summary>
        public void SelectEmpTimeClock()
        {
            // The key is appended to the procedure name as text. With PlaceHolder 42 the command
            // is sp_EmpTimeClock_Select 42, and with the default 0 it asks for key 0.
            string sSQL = "sp_EmpTimeClock_Select " + this.lngPlaceHolder;
            csGlobal gcls = new csGlobal();
            csData clsData = new csData();
            DataRow rowdata = null;

            clsData.ConnVistaDB = gcls.Conn;
            clsData.SQL = sSQL;
            clsData.FillDataTableVistaDB();

            if (clsData.ErrorReturn == "")
            {
                dtDataOut = clsData.DataOut;

                if (dtDataOut.Rows.Count > 0)
                {
                    rowdata = dtDataOut.Rows[0];

                    if (rowdata["PlaceHolder"].ToString() != "")
                        this.PlaceHolder = Convert.ToInt64(rowdata["PlaceHolder"].ToString());

                    if (rowdata["EmpID"].ToString() != "")
                        this.EmpID = Convert.ToInt64(rowdata["EmpID"].ToString());

                    if (rowdata["ZoneID"].ToString() != "")
                        this.ZoneID = Convert.ToInt64(rowdata["ZoneID"].ToString());

                    if (rowdata["Clockin"].ToString() != "")
                        this.Clockin = Convert.ToDateTime(rowdata["Clockin"].ToString());

                    if (rowdata["ClockOut"].ToString() != "")
                        this.ClockOut = Convert.ToDateTime(rowdata["ClockOut"].ToString());
                    else
                        this.bClockedOut = false;

                    if (rowdata["TransTypeID"].ToString() != "")
                        this.TransTypeID = Convert.ToInt64(rowdata["TransTypeID"].ToString());

                    if (rowdata["AcctCodeID"].ToString() != "")
                        this.AcctCodeID = Convert.ToInt64(rowdata["AcctCodeID"].ToString());

                    if (rowdata["InAtIPAddr"].ToString() != "")
                        this.InAtIPAddr = rowdata["InAtIPAddr"].ToString();

                    if (rowdata["OutAtIPAddr"].ToString() != "")
                        this.OutAtIPAddr = rowdata["OutAtIPAddr"].ToString();

                    if (rowdata["AtComp"].ToString() != "")
                        this.AtComp = rowdata["AtComp"].ToString();
                }
            }
            else
            {
                this.ErrorReturn = clsData.ErrorReturn;
            }
            clsData = null;
        }

        /// <summary>
        /// Writes every field, ClockOut included, to the record named by PlaceHolder.
        /// </summary>
        public void UpdateEmpTimeClock()
        {
            csGlobal gcls = new csGlobal();
            csData clsData = new csData();

            clsData.ConnVistaDB = gcls.Conn;
            clsData.SetCommandUpdate("sp_EmpTimeClock_Update");
            // Each long field is narrowed to int. Convert.ToInt32 throws OverflowException for any
            // value above 2147483647 or below -2147483648, and that exception escapes instead of
            // going to ErrorReturn.
            clsData.SetParameterInt("@PlaceHolder", Convert.ToInt32(this.lngPlaceHolder));
            clsData.SetParameterInt("@EmpID", Convert.ToInt32(this.lngEmpID));
            clsData.SetParameterInt("@ZoneID", Convert.ToInt32(this.lngZoneID));
            clsData.SetParameterDateTime("@Clockin", this.dtClockin);
            clsData.SetParameterDateTime("@ClockOut", this.dtClockOut);
            clsData.SetParameterInt("@TransTypeID", Convert.ToInt32(this.lngTransTypeID));
            clsData.SetParameterInt("@AcctCodeID", Convert.ToInt32(this.lngAcctCodeID));
            clsData.SetParameterVarChar("@InAtIPAddr", this.strInAtIPAddr);
            clsData.SetParameterVarChar("@OutAtIPAddr", this.strOutAtIPAddr);
            clsData.SetParameterVarChar("@AtComp", this.strAtComp);

            clsData.ExecuteUpdateSQL();

            // Only a failure touches ErrorReturn; success leaves any earlier message in place.
            if (clsData.ErrorReturn != "")
                this.ErrorReturn = clsData.ErrorReturn;

            clsData = null;
        }

        /// <summary>
        /// Same parameters as UpdateEmpTimeClock except that ClockOut is not sent; OutAtIPAddr
        /// still is, and the same int narrowing applies.
        /// </summary>
        public void UpdateEmpTimeClockClockIn()
        {
            csGlobal gcls = new csGlobal();
            csData clsData = new csData();

            clsData.ConnVistaDB = gcls.Conn;
            clsData.SetCommandUpdate("sp_EmpTimeClock_Update_ClockIn");
            clsData.SetParameterInt("@PlaceHolder", Convert.ToInt32(this.lngPlaceHolder));
            clsData.SetParameterInt("@EmpID", Convert.ToInt32(this.lngEmpID));
            clsData.SetParameterInt("@ZoneID", Convert.ToInt32(this.lngZoneID));
            clsData.SetParameterDateTime("@Clockin", this.dtClockin);
            clsData.SetParameterInt("@TransTypeID", Convert.ToInt32(this.lngTransTypeID));
            clsData.SetParameterInt("@AcctCodeID", Convert.ToInt32(this.lngAcctCodeID));
            clsData.SetParameterVarChar("@InAtIPAddr", this.strInAtIPAddr);
            clsData.SetParameterVarChar("@OutAtIPAddr", this.strOutAtIPAddr);
            clsData.SetParameterVarChar("@AtComp", this.strAtComp);

            clsData.ExecuteUpdateSQL();

            if (clsData.ErrorReturn != "")
                this.ErrorReturn = clsData.ErrorReturn;

            clsData = null;
        }

        /// <summary>
        /// Creates a record from all fields except PlaceHolder, which is not sent and is replaced
        /// by csData.InsertID after the insert.
        /// </summary>
        public void InsertEmpTimeClock()
        {
            csGlobal gcls = new csGlobal();
            csData clsData = new csData();

            clsData.ConnVistaDB = gcls.Conn;
            clsData.SetCommandInsert("sp_EmpTimeClock_Insert");
            clsData.SetParameterInt("@EmpID", Convert.ToInt32(this.lngEmpID));
            clsData.SetParameterInt("@ZoneID", Convert.ToInt32(this.lngZoneID));
            clsData.SetParameterDateTime("@Clockin", this.dtClockin);
            clsData.SetParameterDateTime("@ClockOut", this.dtClockOut);
            clsData.SetParameterInt("@TransTypeID", Convert.ToInt32(this.lngTransTypeID));
            clsData.SetParameterInt("@AcctCodeID", Convert.ToInt32(this.lngAcctCodeID));
            clsData.SetParameterVarChar("@InAtIPAddr", this.strInAtIPAddr);
            clsData.SetParameterVarChar("@OutAtIPAddr", this.strOutAtIPAddr);
            clsData.SetParameterVarChar("@AtComp", this.strAtComp);

            clsData.ExecuteInsertSQL();
            // PlaceHolder is overwritten before the error check, so after a failed insert it holds
            // whatever InsertID csData reports and not the previous key.
            this.lngPlaceHolder = clsData.InsertID;

            if (clsData.ErrorReturn != "")
                this.ErrorReturn = clsData.ErrorReturn;

            clsData = null;
        }

        /// <summary>
        /// Inserts a record without a ClockOut parameter and otherwise sends the same values as
        /// InsertEmpTimeClock.
        /// </summary>
        public void InsertEmpTimeClockClockIn()
        {
            csGlobal gcls = new csGlobal();
            csData clsData = new csData();

            clsData.ConnVistaDB = gcls.Conn;
            clsData.SetCommandInsert("sp_EmpTimeClock_Insert_ClockIn");
            clsData.SetParameterInt("@EmpID", Convert.ToInt32(this.lngEmpID));
            clsData.SetParameterInt("@ZoneID", Convert.ToInt32(this.lngZoneID));
            clsData.SetParameterDateTime("@Clockin", this.dtClockin);
            clsData.SetParameterInt("@TransTypeID", Convert.ToInt32(this.lngTransTypeID));
            clsData.SetParameterInt("@AcctCodeID", Convert.ToInt32(this.lngAcctCodeID));
            clsData.SetParameterVarChar("@InAtIPAddr", this.strInAtIPAddr);
            clsData.SetParameterVarChar("@OutAtIPAddr", this.strOutAtIPAddr);
            clsData.SetParameterVarChar("@AtComp", this.strAtComp);

            clsData.ExecuteInsertSQL();
            // As in InsertEmpTimeClock, the key is replaced even when the insert fails.
            this.lngPlaceHolder = clsData.InsertID;

            if (clsData.ErrorReturn != "")
                this.ErrorReturn = clsData.ErrorReturn;

            clsData = null;
        }
    }
}
