/*
 * Holds a single employee record in private fields exposed through properties and moves it between
 * those fields and a database through EmpData.csData, using the connection supplied by
 * EmpGlobal.csGlobal. Each database method creates its own data object, runs one stored procedure,
 * and on failure copies the data object's ErrorReturn into this instance instead of throwing.
 * SelectEmpEmployees fills the fields from the first returned row, UpdateEmpEmployees and
 * InsertEmpEmployees send every field as a parameter, and the activate methods send only EmpID.
 * The two list loaders only replace Dataout. ErrorReturn is set only on failure and never cleared
 * here, so an instance reused after an error keeps reporting that error until the caller resets
 * it.
 */
using System;

namespace Employee
{
    public class csEmployee
    {
        /// <summary>
        /// An empty string means no error. The database methods assign it only when the data object
        /// reports a failure.
        /// </summary>
        private string sErrorReturn = "";
        /// <summary>
        /// Key used by SelectEmpEmployees, UpdateEmpEmployees and both activate methods.
        /// InsertEmpEmployees overwrites it with the id the data object reports.
        /// </summary>
        private long lngEmpID = 0;
        private long lngCompanyID = 0;
        private string strEmployeeNumber = "";
        /// <summary>
        /// The long id fields are narrowed with Convert.ToInt32 before being sent, so only values
        /// within the Int32 range can be written.
        /// </summary>
        private long lngLocationID = 0;
        private long lngPayTypeID = 0;
        private long lngSupervisorID = 0;
        /// <summary>
        /// Flags typed bool go out as bit parameters. IsPrimaryContact and AllowPayroll are longs
        /// and go out as int parameters.
        /// </summary>
        private bool blIsSup = false;
        private long lngIsPrimaryContact = 0;
        private long lngZoneID = 0;
        private bool blAllowAddDelete = false;
        private long lngAllowPayroll = 0;
        private string strSSN = "";
        private string strFirstname = "";
        private string strMiddlename = "";
        private string strLastname = "";
        private string strAddr1 = "";
        private string strAddr2 = "";
        private string strCity = "";
        private string strState = "";
        private string strPostalCode = "";
        private string strPhoneNumber = "";
        private string strEmailAddr = "";
        private string strJobTitle = "";
        /// <summary>
        /// Both dates are fixed to today's date when the instance is created. A record that is
        /// never loaded or set therefore sends that date on update or insert.
        /// </summary>
        private DateTime dtBirthDate = DateTime.Today;
        private DateTime dtHireDate = DateTime.Today;
        private decimal decRegRate = 0;
        private decimal decOTRate = 0;
        private bool blActive = false;
        private bool blIPExempt = false;
        private string strAtComp = "";
        private string strEmpUserName = "";
        private string strEmpPassword = "";
        
        /// <summary>
        /// Result table shared by SelectEmpEmployees and the two list loaders. It stays null until
        /// one of them succeeds, and a failed query leaves the previous table in place.
        /// </summary>
        private System.Data.DataTable dtDataOut;
        /// <summary>
        /// The public setter lets a caller replace the table. No method here reads it back except
        /// SelectEmpEmployees, which reads the table it has just assigned.
        /// </summary>
        public System.Data.DataTable Dataout
        {
            get { return dtDataOut; }
            set { dtDataOut = value; }
        }
        public string ErrorReturn
        {
        	get { return sErrorReturn;}
      		set { sErrorReturn = value;}
        }
        /// <summary>
        /// Setting this before SelectEmpEmployees, UpdateEmpEmployees or either activate method
        /// chooses which record they act on.
        /// </summary>
        public long EmpID
        {
        	get { return lngEmpID;}
      		set { lngEmpID = value;}
        }
        public long CompanyID
        {
        	get { return lngCompanyID;}
      		set { lngCompanyID = value;}
        }
        public string EmployeeNumber
        {
        	get { return strEmployeeNumber;}
      		set { strEmployeeNumber = value;}
        }
        public long LocationID
        {
        	get { return lngLocationID;}
      		set { lngLocationID = value;}
        }
        public long PayTypeID
        {
        	get { return lngPayTypeID;}
      		set { lngPayTypeID = value;}
        }
        public long SupervisorID
        {
        	get { return lngSupervisorID;}
      		set { lngSupervisorID = value;}
        }
        public bool IsSup
        {
        	get { return blIsSup;}
      		set { blIsSup = value;}
        }
        public long IsPrimaryContact
        {
        	get { return lngIsPrimaryContact;}
      		set { lngIsPrimaryContact = value;}
        }
        public long ZoneID
        {
        	get { return lngZoneID;}
      		set { lngZoneID = value;}
        }
        public bool AllowAddDelete
        {
        	get { return blAllowAddDelete;}
      		set { blAllowAddDelete = value;}
        }
        public long AllowPayroll
        {
        	get { return lngAllowPayroll;}
      		set { lngAllowPayroll = value;}
        }
        public string SSN
        {
        	get { return strSSN;}
      		set { strSSN = value;}
        }
        public string Firstname
        {
        	get { return strFirstname;}
      		set { strFirstname = value;}
        }
        public string Middlename
        {
        	get { return strMiddlename;}
      		set { strMiddlename = value;}
        }
        public string Lastname
        {
        	get { return strLastname;}
      		set { strLastname = value;}
        }
        public string Addr1
        {
        	get { return strAddr1;}
      		set { strAddr1 = value;}
        }
        public string Addr2
        {
        	get { return strAddr2;}
      		set { strAddr2 = value;}
        }
        public string City
        {
        	get { return strCity;}
      		set { strCity = value;}
        }
        public string State
        {
        	get { return strState;}
      		set { strState = value;}
        }
        public string PostalCode
        {
        	get { return strPostalCode;}
      		set { strPostalCode = value;}
        }
        public string PhoneNumber
        {
        	get { return strPhoneNumber;}
      		set { strPhoneNumber = value;}
        }
        public string EmailAddr
        {
        	get { return strEmailAddr;}
      		set { strEmailAddr = value;}
        }
        public string JobTitle
        {
        	get { return strJobTitle;}
      		set { strJobTitle = value;}
        }
        public DateTime BirthDate
        {
        	get { return dtBirthDate;}
      		set { dtBirthDate = value;}
        }
        public DateTime HireDate
        {
        	get { return dtHireDate;}
      		set { dtHireDate = value;}
        }
        public decimal RegRate
        {
        	get { return decRegRate;}
      		set { decRegRate = value;}
        }
        public decimal OTRate
        {
        	get { return decOTRate;}
      		set { decOTRate = value;}
        }
        public bool Active
        {
        	get { return blActive;}
      		set { blActive = value;}
        }
        public bool IPExempt
        {
        	get { return blIPExempt;}
      		set { blIPExempt = value;}
        }
        public string AtComp
        {
        	get { return strAtComp;}
      		set { strAtComp = value;}
        }
        public string EmpUserName
        {
        	get { return strEmpUserName;}
      		set { strEmpUserName = value;}
        }
        /// <summary>
        /// Held and sent exactly as given; this class applies no transformation to it.
        /// </summary>
        public string EmpPassword
        {
        	get { return strEmpPassword;}
      		set { strEmpPassword = value;}
        }

        #region Load
        /// <summary>
        /// Loads one employee by lngEmpID. For EmpID 42 the command text becomes
        /// "sp_EmpEmployees_Select 42", which FillDataTableVistaDB runs, and the first row of the
        /// result is copied into the fields.
        /// </summary>
        public void SelectEmpEmployees()
        {
            // local variables
            string sSQLLocal = "sp_EmpEmployees_Select ";
            // The id is appended as text after the trailing space in the literal rather than
            // passed as a parameter. A long converts to digits with an optional leading minus
            // sign.
            sSQLLocal = sSQLLocal + lngEmpID;
            // Only row 0 is read. Any further rows remain available only through Dataout.
            System.Data.DataRow drDataRow;
            // create objects
            EmpGlobal.csGlobal objGlobal = new EmpGlobal.csGlobal();
            // A new data object per call, so no command or parameters carry over between
            // operations on the same instance.
            EmpData.csData objData = new EmpData.csData();
            // load parameters
            objData.ConnVistaDB = objGlobal.Conn;
            // get records
            objData.SQL = sSQLLocal;
            // Results are read from DataOut only after ErrorReturn comes back empty, as checked
            // below.
            objData.FillDataTableVistaDB();
            // validate process executed
            if (objData.ErrorReturn == "")
            {
                // pass return dataset
                dtDataOut = objData.DataOut;
                // With zero rows Dataout is still set to the empty table, but every field keeps
                // its earlier value, so the caller cannot tell from the fields alone that nothing
                // was found.
                if (dtDataOut.Rows.Count != 0) {
                    // get data row
                    drDataRow = dtDataOut.Rows[0];
                    // load list page variables
                    if (drDataRow["EmpID"].ToString() != "") EmpID = System.Convert.ToInt64(drDataRow["EmpID"].ToString());
                    // As with EmpID above, each column is applied only when its text is non-empty.
                    // A DBNull column converts to "", so a null in the database leaves the field
                    // unchanged rather than resetting it.
                    if (drDataRow["CompanyID"].ToString() != "") CompanyID = System.Convert.ToInt64(drDataRow["CompanyID"].ToString());
                    if (drDataRow["EmployeeNumber"].ToString() != "") EmployeeNumber = drDataRow["EmployeeNumber"].ToString();
                    if (drDataRow["LocationID"].ToString() != "") LocationID = System.Convert.ToInt64(drDataRow["LocationID"].ToString());
                    if (drDataRow["PayTypeID"].ToString() != "") PayTypeID = System.Convert.ToInt64(drDataRow["PayTypeID"].ToString());
                    if (drDataRow["SupervisorID"].ToString() != "") SupervisorID = System.Convert.ToInt64(drDataRow["SupervisorID"].ToString());
                    // Convert.ToBoolean on a string accepts only "True" or "False", ignoring case
                    // and surrounding whitespace. Text such as "1" throws a FormatException, and
                    // nothing in this method catches it.
                    if(drDataRow["IsSup"].ToString() != "") IsSup = System.Convert.ToBoolean(drDataRow["IsSup"].ToString());
                    // Convert.ToInt64 throws a FormatException on non-numeric text, and nothing in
                    // this method catches it.
                    if (drDataRow["IsPrimaryContact"].ToString() != "") IsPrimaryContact = System.Convert.ToInt64(drDataRow["IsPrimaryContact"].ToString());
                    if (drDataRow["ZoneID"].ToString() != "") ZoneID = System.Convert.ToInt64(drDataRow["ZoneID"].ToString());
                    if (drDataRow["AllowAddDelete"].ToString() != "") AllowAddDelete = System.Convert.ToBoolean(drDataRow["AllowAddDelete"].ToString());
                    if (drDataRow["AllowPayroll"].ToString() != "") AllowPayroll = System.Convert.ToInt64(drDataRow["AllowPayroll"].ToString());
                    if (drDataRow["SSN"].ToString() != "") SSN = drDataRow["SSN"].ToString();
                    if (drDataRow["Firstname"].ToString() != "") Firstname = drDataRow["Firstname"].ToString();
                    if (drDataRow["Middlename"].ToString() != "") Middlename = drDataRow["Middlename"].ToString();
                    if (drDataRow["Lastname"].ToString() != "") Lastname = drDataRow["Lastname"].ToString();
                    if (drDataRow["Addr1"].ToString() != "") Addr1 = drDataRow["Addr1"].ToString();
                    if (drDataRow["Addr2"].ToString() != "") Addr2 = drDataRow["Addr2"].ToString();
                    if (drDataRow["City"].ToString() != "") City = drDataRow["City"].ToString();
                    if (drDataRow["State"].ToString() != "") State = drDataRow["State"].ToString();
                    if (drDataRow["PostalCode"].ToString() != "") PostalCode = drDataRow["PostalCode"].ToString();
                    if (drDataRow["PhoneNumber"].ToString() != "") PhoneNumber = drDataRow["PhoneNumber"].ToString();
                    if (drDataRow["EmailAddr"].ToString() != "") EmailAddr = drDataRow["EmailAddr"].ToString();
                    if (drDataRow["JobTitle"].ToString() != "") JobTitle = drDataRow["JobTitle"].ToString();
                    // The date is round-tripped through its string form, so parsing depends on the
                    // current culture matching the one that produced the text.
                    if (drDataRow["BirthDate"].ToString() != "") BirthDate = System.Convert.ToDateTime(drDataRow["BirthDate"].ToString());
                    if (drDataRow["HireDate"].ToString() != "") HireDate = System.Convert.ToDateTime(drDataRow["HireDate"].ToString());
                    // Decimal parsing also goes through the current culture's number format. For
                    // example, "12,50" reads as 1250 under a culture that uses the comma as a
                    // group separator.
                    if (drDataRow["RegRate"].ToString() != "") RegRate = System.Convert.ToDecimal(drDataRow["RegRate"].ToString());
                    if (drDataRow["OTRate"].ToString() != "") OTRate = System.Convert.ToDecimal(drDataRow["OTRate"].ToString());
                    if (drDataRow["Active"].ToString() != "") Active = System.Convert.ToBoolean(drDataRow["Active"].ToString());
                    if (drDataRow["IPExempt"].ToString() != "") IPExempt = System.Convert.ToBoolean(drDataRow["IPExempt"].ToString());
                    if (drDataRow["AtComp"].ToString() != "") AtComp = drDataRow["AtComp"].ToString();
                    if (drDataRow["EmpUserName"].ToString() != "") EmpUserName = drDataRow["EmpUserName"].ToString();
                    if (drDataRow["EmpPassword"].ToString() != "") EmpPassword = drDataRow["EmpPassword"].ToString();
                }
            }
            else
            {
                // On failure only the error is recorded. Dataout and every field keep their
                // previous values.
                ErrorReturn = objData.ErrorReturn;
            }
            // destroy connection object
            objData = null;              
        }
        #endregion

        #region Update
        /// <summary>
        /// Writes the whole record for lngEmpID through sp_EmpEmployees_Update. Every field is
        /// sent, so any value not loaded or set goes out as its default: an empty string, zero,
        /// false or today's date.
        /// </summary>
        public void UpdateEmpEmployees()
        {
            // create objects
            EmpGlobal.csGlobal objGlobal = new EmpGlobal.csGlobal();
            // Each call opens its own data object against objGlobal.Conn, following the same
            // pattern as the load methods.
            EmpData.csData objData = new EmpData.csData();
            // ADO.NET connection
            objData.ConnVistaDB = objGlobal.Conn;
            // connect to database, procedure to update records
            objData.SetCommandUpdate("sp_EmpEmployees_Update");
            // parms for stored procedure
            objData.SetParameterInt("@EmpID", System.Convert.ToInt32(lngEmpID));
            // Convert.ToInt32 on a long throws an OverflowException outside the Int32 range. For
            // example, 3000000000 throws before the command runs, and the exception is not caught
            // here.
            objData.SetParameterInt("@CompanyID", System.Convert.ToInt32(lngCompanyID));
            objData.SetParameterVarChar("@EmployeeNumber", strEmployeeNumber);
            objData.SetParameterInt("@LocationID", System.Convert.ToInt32(lngLocationID));
            objData.SetParameterInt("@PayTypeID", System.Convert.ToInt32(lngPayTypeID));
            objData.SetParameterInt("@SupervisorID", System.Convert.ToInt32(lngSupervisorID));
            // The bool fields go out as bit parameters, matching the Convert.ToBoolean reads in
            // SelectEmpEmployees.
            objData.SetParameterBit("@IsSup", blIsSup);
            objData.SetParameterInt("@IsPrimaryContact", System.Convert.ToInt32(lngIsPrimaryContact));
            objData.SetParameterInt("@ZoneID", System.Convert.ToInt32(lngZoneID));
            objData.SetParameterBit("@AllowAddDelete", blAllowAddDelete);
            objData.SetParameterInt("@AllowPayroll", System.Convert.ToInt32(lngAllowPayroll));
            // Strings go out as VarChar exactly as held. An empty string is sent as an empty
            // value, not as a null.
            objData.SetParameterVarChar("@SSN", strSSN);
            objData.SetParameterVarChar("@Firstname", strFirstname);
            objData.SetParameterVarChar("@Middlename", strMiddlename);
            objData.SetParameterVarChar("@Lastname", strLastname);
            objData.SetParameterVarChar("@Addr1", strAddr1);
            objData.SetParameterVarChar("@Addr2", strAddr2);
            objData.SetParameterVarChar("@City", strCity);
            objData.SetParameterVarChar("@State", strState);
            objData.SetParameterVarChar("@PostalCode", strPostalCode);
            objData.SetParameterVarChar("@PhoneNumber",strPhoneNumber );
            objData.SetParameterVarChar("@EmailAddr", strEmailAddr);
            objData.SetParameterVarChar("@JobTitle", strJobTitle);
            // The dates are sent as DateTime values, so no culture-based string formatting is
            // involved on the write path.
            objData.SetParameterDateTime("@BirthDate",  dtBirthDate);
            objData.SetParameterDateTime("@HireDate", dtHireDate);
            // The rates are sent as decimals, keeping the full precision of the decimal fields.
            objData.SetParameterDecimal("@RegRate", decRegRate);
            objData.SetParameterDecimal("@OTRate", decOTRate);
            objData.SetParameterBit("@Active", blActive);
            objData.SetParameterBit("@IPExempt", blIPExempt);
            objData.SetParameterVarChar("@AtComp", strAtComp);
            objData.SetParameterVarChar("@EmpUserName", strEmpUserName);
            objData.SetParameterVarChar("@EmpPassword", strEmpPassword);
            // go perform update
            objData.ExecuteUpdateSQL();
            // validate update
            if (objData.ErrorReturn != "")
            {
                // A failure only sets ErrorReturn. The fields still hold the values that were
                // attempted.
                ErrorReturn = objData.ErrorReturn;
            }
            // destroy connection object
            objData = null;
        }
        #endregion

        #region Insert
        public void InsertEmpEmployees()
        {
            // create objects
            EmpGlobal.csGlobal objGlobal = new EmpGlobal.csGlobal();
            // A fresh data object per call, so InsertID below belongs to this insert alone.
            EmpData.csData objData = new EmpData.csData();
            // ADO.NET connection
            objData.ConnVistaDB = objGlobal.Conn;
            // connect to database, procedure to insert records
            objData.SetCommandInsert("sp_EmpEmployees_Insert");
            // parms for stored procedure
            objData.SetParameterInt("@EmpID", System.Convert.ToInt32(lngEmpID));
            // The same Int32 narrowing applies as in the update, so out-of-range ids throw before
            // the insert runs.
            objData.SetParameterInt("@CompanyID", System.Convert.ToInt32(lngCompanyID));
            objData.SetParameterVarChar("@EmployeeNumber", strEmployeeNumber);
            objData.SetParameterInt("@LocationID", System.Convert.ToInt32(lngLocationID));
            objData.SetParameterInt("@PayTypeID", System.Convert.ToInt32(lngPayTypeID));
            objData.SetParameterInt("@SupervisorID", System.Convert.ToInt32(lngSupervisorID));
            objData.SetParameterBit("@IsSup", blIsSup);
            objData.SetParameterInt("@IsPrimaryContact", System.Convert.ToInt32(lngIsPrimaryContact));
            objData.SetParameterInt("@ZoneID", System.Convert.ToInt32(lngZoneID));
            objData.SetParameterBit("@AllowAddDelete", blAllowAddDelete);
            objData.SetParameterInt("@AllowPayroll", System.Convert.ToInt32(lngAllowPayroll));
            objData.SetParameterVarChar("@SSN", strSSN);
            objData.SetParameterVarChar("@Firstname", strFirstname);
            objData.SetParameterVarChar("@Middlename", strMiddlename);
            objData.SetParameterVarChar("@Lastname", strLastname);
            objData.SetParameterVarChar("@Addr1", strAddr1);
            objData.SetParameterVarChar("@Addr2", strAddr2);
            objData.SetParameterVarChar("@City", strCity);
            objData.SetParameterVarChar("@State", strState);
            objData.SetParameterVarChar("@PostalCode", strPostalCode);
            objData.SetParameterVarChar("@PhoneNumber", strPhoneNumber);
            objData.SetParameterVarChar("@EmailAddr", strEmailAddr);
            objData.SetParameterVarChar("@JobTitle", strJobTitle);
            objData.SetParameterDateTime("@BirthDate", dtBirthDate);
            objData.SetParameterDateTime("@HireDate", dtHireDate);
            objData.SetParameterDecimal("@RegRate", decRegRate);
            objData.SetParameterDecimal("@OTRate", decOTRate);
            objData.SetParameterBit("@Active", blActive);
            objData.SetParameterBit("@IPExempt", blIPExempt);
            objData.SetParameterVarChar("@AtComp", strAtComp);
            objData.SetParameterVarChar("@EmpUserName", strEmpUserName);
            objData.SetParameterVarChar("@EmpPassword", strEmpPassword);
            // go perform insert
            objData.ExecuteInsertSQL();
            // load new identity
            lngEmpID = objData.InsertID;
            // validate insert
            if (objData.ErrorReturn != "")
            {
                // lngEmpID has already been replaced with InsertID above, before this check. After
                // a failed insert, EmpID therefore holds whatever InsertID reported rather than
                // its earlier value.
                ErrorReturn = objData.ErrorReturn;
            }
            // destroy connection object
            objData = null;
        }
        #endregion

        #region Activate
        public void DeActivateEmployee()
        {
            // create objects
            EmpGlobal.csGlobal objGlobal = new EmpGlobal.csGlobal();
            // It uses the update command path, because the procedure is run through
            // SetCommandUpdate and ExecuteUpdateSQL like a normal update.
            EmpData.csData objData = new EmpData.csData();
            // ADO.NET connection
            objData.ConnVistaDB = objGlobal.Conn;
            // connect to database, procedure to update records
            objData.SetCommandUpdate("sp_EmpEmployees_DeActivate");
            // parms for stored procedure
            objData.SetParameterInt("@EmpID", System.Convert.ToInt32(lngEmpID));           
            // go perform update
            objData.ExecuteUpdateSQL();
            // validate update
            if (objData.ErrorReturn != "")
            {
                // Errors are reported the same way as in UpdateEmpEmployees, leaving every field
                // untouched.
                ErrorReturn = objData.ErrorReturn;
            }
            // destroy connection object
            objData = null;
        }


        public void ReActivateEmployee()
        {
            // create objects
            EmpGlobal.csGlobal objGlobal = new EmpGlobal.csGlobal();
            // The sequence is the same as in DeActivateEmployee: connection, procedure name, one
            // parameter, execute, then an error check.
            EmpData.csData objData = new EmpData.csData();
            // ADO.NET connection
            objData.ConnVistaDB = objGlobal.Conn;
            // connect to database, procedure to update records
            objData.SetCommandUpdate("sp_EmpEmployees_ReActivate");
            // parms for stored procedure
            objData.SetParameterInt("@EmpID", System.Convert.ToInt32(lngEmpID));
            // go perform update
            objData.ExecuteUpdateSQL();
            // validate update
            if (objData.ErrorReturn != "")
            {
                // Only ErrorReturn changes on failure.
                ErrorReturn = objData.ErrorReturn;
            }
            // destroy connection object
            objData = null;
        }
        #endregion

        #region Load All Active\NonActive
        /// <summary>
        /// Fetches the list of inactive employees into Dataout. The procedure takes no arguments,
        /// and none of the single-record fields are touched.
        /// </summary>
        public void LoadDeActivatedEmployee()
        {
            // local variables
            string sSQLLocal = "sp_EmpEmployees_Select_All_NonActive ";
            // create required objects
            EmpGlobal.csGlobal objGlobal = new EmpGlobal.csGlobal();
            // The list loaders need no key, so their result does not depend on lngEmpID or any
            // other field.
            EmpData.csData objData = new EmpData.csData();
            // load parameters for stored procedure
            objData.ConnVistaDB = objGlobal.Conn;
            // Plain command text with no appended value. The trailing space in the literal has no
            // effect here.
            objData.SQL = sSQLLocal;
            // The rows are available only through DataOut after a successful fill.
            objData.FillDataTableVistaDB();
            // validate process executed
            if (objData.ErrorReturn == "")
            {
                // This replaces whatever SelectEmpEmployees or the other loader left in Dataout.
                dtDataOut = objData.DataOut;
            }
            else
            {
                // On failure the previous Dataout table stays in place, so the caller should check
                // ErrorReturn before using it.
                ErrorReturn = objData.ErrorReturn;
            }
            // destroy connection object
            objData = null;
        }

        /// <summary>
        /// Same flow as LoadDeActivatedEmployee, but it runs sp_EmpEmployees_Select_All_Active.
        /// </summary>
        public void LoadActiveEmployee()
        {
            // local variables
            string sSQLLocal = "sp_EmpEmployees_Select_All_Active ";
            // create required objects
            EmpGlobal.csGlobal objGlobal = new EmpGlobal.csGlobal();
            // A separate data object per call, as elsewhere in this class.
            EmpData.csData objData = new EmpData.csData();
            // load parameters for stored procedure
            objData.ConnVistaDB = objGlobal.Conn;
            // No parameters are appended, so every active row comes back in one table.
            objData.SQL = sSQLLocal;
            // The fill runs before the error check, and DataOut is read only on success.
            objData.FillDataTableVistaDB();
            // validate process executed
            if (objData.ErrorReturn == "")
            {
                // This overwrites any table left in Dataout by earlier calls on this instance.
                dtDataOut = objData.DataOut;
            }
            else
            {
                // The earlier Dataout table is kept when the fill fails.
                ErrorReturn = objData.ErrorReturn;
            }
            // destroy connection object
            objData = null;
        }
        #endregion

    }
}
