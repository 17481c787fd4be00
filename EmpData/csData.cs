/*
 * Runs SQL against a VistaDB database file and hands results back through properties instead of
 * return values. Callers set SQL and the connection settings, call a method, then read DataOut,
 * DatasetDataOut or InsertID. Each data method catches its own exceptions and stores the message
 * in ErrorReturn. Plain SQL text runs through the Fill, Update and Insert methods. Stored
 * procedures take three steps on the shared cmd and oConn fields: a Set...Command method builds
 * the command and opens the connection, SetParameter calls add arguments, and an Execute method
 * runs it and closes the connection.
 */
using System;
using System.Data;
using VistaDB;
using VistaDB.Provider;

namespace EmpData
{
    public class csData
    {
        public csData()
        {
        }
        
        /// <summary>
        /// Filled only by ExecuteInsertSQL from the procedure's RETURN_VALUE, and stays 0 until
        /// then.
        /// </summary>
        public int InsertID
        {
            get { return iInsertID; }
        }
        public string SQLPass
        {
            get { return sSQLPass; }
            set { sSQLPass = value; }
        }
        /// <summary>
        /// Holds the message of the last caught exception. No method clears it, so reset it to
        /// empty before a call whose outcome you check. ExecuteInsertSQL appends to it instead of
        /// overwriting it.
        /// </summary>
        public string ErrorReturn
        {
            get { return sErrorReturn; }
            set { sErrorReturn = value; }
        }
        /// <summary>
        /// The folder part of the connection string; the database name is added to it the first
        /// time a method finds no ".vdb3" in it.
        /// </summary>
        public string ConnVistaDB
        {
            get { return sConnVistaDB; }
            set { sConnVistaDB = value; }
        }
        public string DatabaseName
        {
            get { return sDataBaseName; }
            set { sDataBaseName = value; }
        }
        public DataTable DataOut
        {
            get { return dtDataOut; }
            set { dtDataOut = value; }
        }
        public DataSet DatasetDataOut
        {
            get { return dsDataOut; }
            set { dsDataOut = value; }
        }
        public string SQL
        {
            get { return sSQL; }
            set { sSQL = value; }
        }
        
        /// <summary>
        /// Runs the SELECT in SQL into a new table and stores it in DataOut. The connection is
        /// never opened here, because the adapter's Fill opens and closes it around the query. On
        /// failure DataOut keeps its previous value.
        /// </summary>
        public void FillDataTableVistaDB()
        {
            try
            {
                
                DataTable dt = new DataTable("FillDate");
                VistaDBConnection conn = new VistaDBConnection();
                // The name is appended only while the string lacks ".vdb3". With the default name,
                // the first call adds it, and later calls see the extension and leave the string
                // as it is.
                if(!sConnVistaDB.Contains(".vdb3"))
                {
                    sConnVistaDB += sDataBaseName;
                }
                conn.ConnectionString = sConnVistaDB;
                VistaDBDataAdapter da = new VistaDBDataAdapter();
                
                da.SelectCommand = new VistaDBCommand(sSQL, conn);
                da.Fill(dt);
                dtDataOut = dt;
                da = null;
                conn = null;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
            }
        }
        /// <summary>
        /// Works like FillDataTableVistaDB but fills a DataSet, so a batch that returns several
        /// result sets yields one table each in DatasetDataOut.
        /// </summary>
        public void FillDataSetVistaDB()
        {
            try
            {

                DataSet ds = new DataSet("FillDate");
                VistaDBConnection conn = new VistaDBConnection();

                if(!sConnVistaDB.Contains(".vdb3"))
                {
                    sConnVistaDB += sDataBaseName;
                }
                conn.ConnectionString = sConnVistaDB;
                VistaDBDataAdapter da = new VistaDBDataAdapter();
                da.SelectCommand = new VistaDBCommand(sSQL, conn);
                da.Fill(ds);
                dsDataOut = ds;
                da = null;
                conn = null;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
            }
        }
        /// <summary>
        /// Runs a non-query statement from SQL on the shared connection, opening and closing it
        /// explicitly because no adapter does it here.
        /// </summary>
        public void UpdateDataVistaDB()
        {
            try
            {
                if(!sConnVistaDB.Contains(".vdb3"))
                {
                    sConnVistaDB += sDataBaseName;
                }
                oConn.ConnectionString = sConnVistaDB;
                VistaDBCommand cmd = new VistaDBCommand("", oConn);
                // Rewrites empty quoted values as NULL before running. For example, "SET a = '', b
                // = 1" becomes "SET a = NULL, b = 1", and "VALUES ('x', '')" becomes "VALUES ('x',
                // NULL)".
                sSQL = EmptyValue.Replace(sSQL, "NULL");
                cmd.Connection.Open();
                cmd.CommandText = sSQL;
                cmd.ExecuteNonQuery();
                cmd.Connection.Close();
                cmd = null;
                oConn = null;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
                // Closes the connection if the failure came after Open, so the shared connection
                // is not left open.
                if (oConn != null) oConn.Close();
            }
        }
        /// <summary>
        /// Step one of a stored-procedure call: builds cmd on the shared connection and opens it.
        /// The connection stays open for the SetParameter calls and the ExecuteSelectSQL call that
        /// must follow.
        /// </summary>
        public void SetSelectCommand(string sProcedure)
        {
            try
            {
                if(!sConnVistaDB.Contains(".vdb3"))
                {
                    sConnVistaDB += sDataBaseName;
                }
                oConn.ConnectionString = sConnVistaDB;
                cmd = new VistaDBCommand(sProcedure, oConn);
                cmd.Connection.Open();
                cmd.CommandType = CommandType.StoredProcedure;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
            }
        }
        /// <summary>
        /// Like SetSelectCommand, but also registers an integer RETURN_VALUE parameter that
        /// ExecuteInsertSQL reads after the call, so pair it with that method.
        /// </summary>
        public void SetCommandInsert(string sProcedure)
        {
            try
            {
                if(!sConnVistaDB.Contains(".vdb3"))
                {
                    sConnVistaDB += sDataBaseName;
                }
                oConn.ConnectionString = sConnVistaDB;
                cmd = new VistaDBCommand(sProcedure, oConn);
                cmd.Connection.Open();
                cmd.CommandType = CommandType.StoredProcedure;
                VistaDB.Provider.VistaDBParameter prm = cmd.Parameters.Add("RETURN_VALUE", VistaDBType.Int);
                prm.Direction = ParameterDirection.ReturnValue;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
            }
        }
        /// <summary>
        /// Builds cmd and opens the connection for a procedure run by ExecuteUpdateSQL; unlike
        /// SetCommandInsert, it adds no return parameter.
        /// </summary>
        public void SetCommandUpdate(string sProcedure)
        {
            try
            {
                if(!sConnVistaDB.Contains(".vdb3"))
                {
                    sConnVistaDB += sDataBaseName;
                }
                oConn.ConnectionString = sConnVistaDB;
                cmd = new VistaDBCommand(sProcedure, oConn);
                cmd.Connection.Open();
                cmd.CommandType = CommandType.StoredProcedure;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
            }
        }
        /// <summary>
        /// Each SetParameter method adds one named input to the cmd built by a Set...Command call.
        /// If called before that, it finds no command and only records the error.
        /// </summary>
        public void SetParameterVarChar(string sParameter, string oValue)
        {
            try
            {
                cmd.Parameters.Add(sParameter, SqlDbType.VarChar).Value = oValue;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
            }
        }
        public void SetParameterInt(string sParameter, int oValue)
        {
            try
            {
                cmd.Parameters.Add(sParameter, SqlDbType.Int).Value = oValue;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
            }
        }
        public void SetParameterDouble(string sParameter, double oValue)
        {
            try
            {
                cmd.Parameters.Add(sParameter, SqlDbType.Float).Value = oValue;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
            }
        }
        public void SetParameterDecimal(string sParameter, decimal oValue)
        {
            try
            {
                cmd.Parameters.Add(sParameter, SqlDbType.Decimal).Value = oValue;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
            }
        }
        public void SetParameterDateTime(string sParameter, DateTime oValue)
        {
            try
            {
                cmd.Parameters.Add(sParameter, SqlDbType.DateTime).Value = oValue;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
            }
        }
        public void SetParameterBit(string sParameter, bool oValue)
        {
            try
            {
                cmd.Parameters.Add(sParameter, SqlDbType.Bit).Value = oValue;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
            }
        }
        public void SetParameterImage(string sParameter, ref byte[] oValue)
        {
            try
            {
                cmd.Parameters.Add(sParameter, SqlDbType.Image).Value = oValue;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
            }
        }
        
        /// <summary>
        /// Runs the insert procedure and reads the integer it returns into InsertID. The cast
        /// relies on the RETURN_VALUE parameter that SetCommandInsert adds.
        /// </summary>
        public void ExecuteInsertSQL()
        {
            try
            {
                cmd.ExecuteNonQuery();
                iInsertID = (Int32)cmd.Parameters["RETURN_VALUE"].Value;
                cmd.Connection.Close();
                oConn = null;
                cmd = null;
            }
            catch (Exception e)
            {
                // Appends rather than replaces, so an error recorded while setting up the command
                // stays in front of this one.
                sErrorReturn = sErrorReturn + e.Message;
                if (cmd != null) cmd.Connection.Close();
            }
        }
        /// <summary>
        /// Runs the select procedure and copies the reader into a new DataOut table by hand.
        /// </summary>
        public void ExecuteSelectSQL()
        {
            try
            {
                VistaDBDataReader dr = cmd.ExecuteReader();
                DataTable schemaTable;
                int iIndex;
                DataRow sDRow;
                string dtColumnName;
                DataColumn dtc;
                try
                {
                    dtDataOut = new DataTable("FillDate");

                    schemaTable = dr.GetSchemaTable();
                    for (iIndex = 0; iIndex <= schemaTable.Rows.Count - 1; iIndex++)
                    {
                        sDRow = schemaTable.Rows[iIndex];
                        dtColumnName = sDRow["ColumnName"].ToString();
                        // Each column takes the name and type that the reader's schema reports, so
                        // the table matches the shape of the result.
                        dtc = new DataColumn(dtColumnName, Type.GetType(sDRow["DataType"].ToString()));
                        dtDataOut.Columns.Add(dtc);
                    }
                    while (dr.Read())
                    {
                        sDRow = dtDataOut.NewRow();
                        for (iIndex = 0; iIndex <= dr.FieldCount - 1; iIndex++)
                        {
                            // A null from the reader is stored as DBNull.Value, which is how a
                            // DataTable marks a missing value.
                            if (dr.GetValue(iIndex) != null)
                                sDRow[iIndex] = dr.GetValue(iIndex);
                            else
                                sDRow[iIndex] = DBNull.Value;
                        }
                        dtDataOut.Rows.Add(sDRow);
                    }
                    
                }
                finally
                {
                    // The reader is disposed even when copying a row fails, before the outer catch
                    // closes the connection.
                    if (dr != null) dr.Dispose();
                }
                cmd.Connection.Close();
                oConn = null;
                cmd = null;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
                if (cmd != null) cmd.Connection.Close();
            }
        }
        /// <summary>
        /// Runs the procedure built by SetCommandUpdate without reading results, then closes the
        /// connection and drops cmd.
        /// </summary>
        public void ExecuteUpdateSQL()
        {
            try
            {
                cmd.ExecuteNonQuery();
                cmd.Connection.Close();
                oConn = null;
                cmd = null;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
                if (cmd != null) cmd.Connection.Close();
            }
        }
        public void InsertDataVistaDB()
        {
            try
            {
                if(!sConnVistaDB.Contains(".vdb3"))
                {
                    sConnVistaDB += sDataBaseName;
                }
                oConn.ConnectionString = sConnVistaDB;
                VistaDBCommand cmd = new VistaDBCommand("", oConn);
                DataTable dt = new DataTable("FillDate");
                sSQL = EmptyValue.Replace(sSQL, "NULL");
                cmd.Connection.Open();
                cmd.CommandText = sSQL;
                cmd.ExecuteNonQuery();

                VistaDBDataAdapter da = new VistaDBDataAdapter("SELECT @@IDENTITY", oConn);
                da.Fill(dt);
                dtDataOut = dt;
                cmd = null;
                oConn.Close();
                oConn = null;
            }
            catch (Exception e)
            {
                sErrorReturn = e.Message;
                if (oConn != null) oConn.Close();
            }
        }

        // An empty quoted value ('' after =, a comma or a bracket and before a comma, a bracket,
        // WHERE or the end) is written as NULL; a doubled quote inside a value is left alone.
        static readonly System.Text.RegularExpressions.Regex EmptyValue = new System.Text.RegularExpressions.Regex(
            @"(?<=[=,(]\s*)''(?=\s*(,|\)|$|WHERE\b))", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
        string sSQLPass = "";
        string sErrorReturn = "";
        /// <summary>
        /// The database file name appended to the connection string; its .vdb3 extension is what
        /// stops a second append.
        /// </summary>
        private string sDataBaseName = "solmetor.vdb3";
        private string sConnVistaDB = "Data Source = C:\\BackInfo\\Dealership Director USE ME\\Bin\\Data\\" ;
        /// <summary>
        /// Shared connection for UpdateDataVistaDB, InsertDataVistaDB and the stored-procedure
        /// steps; the Fill methods create their own.
        /// </summary>
        VistaDBConnection oConn = new VistaDBConnection();
        int iInsertID = 0;
        System.Data.DataTable dtDataOut;
        DataSet dsDataOut;
        private string sSQL;
        /// <summary>
        /// Command built by a Set...Command method and used by the SetParameter and Execute
        /// methods. It is set back to null after a successful Execute.
        /// </summary>
        VistaDBCommand cmd;
    }
}
