/*
 * Runs the employee, time-clock, data and date libraries against a fresh copy of the test database
 * and checks what they store and read back. xUnit builds one TestDatabase for the LibraryJobs
 * class through IClassFixture, so every test in the class shares one copy and sees rows the others
 * added. Tests therefore check rows they wrote themselves, seeded rows, or ids taken right after
 * their own insert, and must not depend on run order. The static helpers get the connection string
 * from a new csGlobal, which reads the location file, so the fixture must have written that file
 * first.
 */
using System;
using System.Data;
using System.Globalization;
using System.IO;
using System.Threading;
using EmpData;
using EmpGlobal;
using EmpTimeClock;
using Employee;
using Xunit;

namespace LibraryTests
{
    /// <summary>
    /// Points the libraries at a fresh copy of the test database through DataLocation.txt, as the
    /// program does, and removes what it created afterwards.
    /// </summary>
    public class TestDatabase : IDisposable
    {
        /// <summary>
        /// The same folder and file name that csGlobal reads the database path from, as
        /// ConnFollowsDataLocationAndReportsAnUnusableOne checks, so the fixture changes it for the
        /// whole machine while the tests run.
        /// </summary>
        public static readonly string Folder = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "/PRIREVEL Time Clock";
        public static readonly string Location = Folder + "/DataLocation.txt";
        /// <summary>
        /// A GUID in "N" format is 32 hex digits with no hyphens, so each fixture gets its own
        /// folder and parallel runs do not share a copy.
        /// </summary>
        public readonly string Dir = Path.Combine(Path.GetTempPath(), "LibraryTests-" + Guid.NewGuid().ToString("N"));
        public readonly string DbFile;
        /// <summary>
        /// Field initializers run before the constructor body creates Folder, so this records
        /// whether the folder existed before the fixture.
        /// </summary>
        readonly bool madeFolder = !Directory.Exists(Folder);
        /// <summary>
        /// Stays null when there was no location file; Dispose then deletes the file instead of
        /// restoring it.
        /// </summary>
        readonly string oldLocation;

        public TestDatabase()
        {
            DbFile = Path.Combine(Dir, "solmetor.vdb3");
            Directory.CreateDirectory(Dir);
            // The source database must be in the test output folder. File.Copy without overwrite
            // would throw on an existing file, but Dir is brand new.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "solmetor.vdb3"), DbFile);
            Directory.CreateDirectory(Folder);
            if (File.Exists(Location)) oldLocation = File.ReadAllText(Location);
            // Only the bare path is written, with no "Data Source =" and no line break; csGlobal
            // adds the prefix itself.
            File.WriteAllText(Location, DbFile);
        }

        public void Dispose()
        {
            // The location file goes first; the folder can only be deleted once it is empty.
            if (oldLocation != null) File.WriteAllText(Location, oldLocation); else File.Delete(Location);
            // Directory.Delete without recursion throws on a non-empty folder, so the folder is
            // removed only when the fixture created it and nothing else is left in it.
            if (madeFolder && Directory.GetFileSystemEntries(Folder).Length == 0) Directory.Delete(Folder);
            Directory.Delete(Dir, true);
        }
    }

    public class LibraryJobs : IClassFixture<TestDatabase>
    {
        readonly TestDatabase db;

        public LibraryJobs(TestDatabase db) { this.db = db; }

        /// <summary>
        /// A new csGlobal per call means the connection string is read from the location file at
        /// that moment.
        /// </summary>
        static csData Data(string sql)
        {
            return new csData { ConnVistaDB = new csGlobal().Conn, SQL = sql };
        }

        /// <summary>
        /// The libraries report failures through ErrorReturn rather than by throwing, so each
        /// helper asserts that it is empty.
        /// </summary>
        static DataTable Fill(string sql)
        {
            csData d = Data(sql);
            d.FillDataTableVistaDB();
            Assert.Equal("", d.ErrorReturn);
            return d.DataOut;
        }

        static void Run(string sql)
        {
            csData d = Data(sql);
            d.UpdateDataVistaDB();
            Assert.Equal("", d.ErrorReturn);
        }

        /// <summary>
        /// The finally block restores the culture even when an assertion throws, so later tests on
        /// the thread parse dates as before.
        /// </summary>
        static void WithCulture(string name, Action test)
        {
            CultureInfo old = Thread.CurrentThread.CurrentCulture;
            Thread.CurrentThread.CurrentCulture = new CultureInfo(name);
            try { test(); }
            finally { Thread.CurrentThread.CurrentCulture = old; }
        }

        [Fact]
        public void EmployeeInsertSelectUpdateDeactivateReactivateAndLists()
        {
            csEmployee e = new csEmployee { CompanyID = 402, Firstname = "Ann", Lastname = "Lee", EmailAddr = "ann", EmpPassword = "1234", RegRate = 12.5m, IsSup = true, Active = true, HireDate = new DateTime(2020, 1, 2) };
            e.InsertEmpEmployees();
            // 971 is the seeded Admin employee that other tests read, so a new row must get a
            // larger id.
            Assert.True(e.EmpID > 971);

            csEmployee s = new csEmployee { EmpID = e.EmpID };
            s.SelectEmpEmployees();
            // Assert.Equal on object arrays compares element by element, so the decimal rate and
            // the hire date must come back with the same type and value.
            Assert.Equal(new object[] { "Ann", "Lee", 12.5m, true, new DateTime(2020, 1, 2) }, new object[] { s.Firstname, s.Lastname, s.RegRate, s.IsSup, s.HireDate });
            s.Lastname = "Lee-Smith";
            s.UpdateEmpEmployees();
            csEmployee u = new csEmployee { EmpID = e.EmpID };
            u.SelectEmpEmployees();
            Assert.Equal("Lee-Smith", u.Lastname);

            u.DeActivateEmployee();
            u.LoadDeActivatedEmployee();
            Assert.Single(u.Dataout.Select("EmpID = " + e.EmpID));
            u.LoadActiveEmployee();
            Assert.Empty(u.Dataout.Select("EmpID = " + e.EmpID));
            u.ReActivateEmployee();
            u.LoadActiveEmployee();
            Assert.Single(u.Dataout.Select("EmpID = " + e.EmpID));
            Assert.Equal("", e.ErrorReturn + s.ErrorReturn + u.ErrorReturn);
        }

        [Fact]
        public void PunchClockInSelectAndClockOut()
        {
            // The 5 seconds check that seconds survive the round trip; outAt is 2026-03-02
            // 16:30:05.
            DateTime inAt = new DateTime(2026, 3, 2, 8, 0, 5), outAt = inAt.AddHours(8.5);
            csEmpTimeClock p = new csEmpTimeClock { EmpID = 971, Clockin = inAt };
            p.InsertEmpTimeClockClockIn();
            Assert.True(p.PlaceHolder > 0);

            csEmpTimeClock s = new csEmpTimeClock { PlaceHolder = p.PlaceHolder };
            s.SelectEmpTimeClock();
            Assert.False(s.ClockedOut);
            Assert.Equal(inAt, s.Clockin);
            s.ClockOut = outAt;
            s.UpdateEmpTimeClock();

            csEmpTimeClock o = new csEmpTimeClock { PlaceHolder = p.PlaceHolder };
            o.SelectEmpTimeClock();
            Assert.True(o.ClockedOut);
            // 971L, not 971, because boxed values must have the same type to be equal, so EmpID
            // has to come back as a long.
            Assert.Equal(new object[] { 971L, inAt, outAt }, new object[] { o.EmpID, o.Clockin, o.ClockOut });
            Assert.Equal("", p.ErrorReturn + s.ErrorReturn + o.ErrorReturn);
        }

        [Fact]
        public void DataFillsAndRunsAProcedureSequenceWithItsReturnValue()
        {
            // SQLite's COUNT gives a 64-bit integer, hence 420L for the seeded rounding rows.
            Assert.Equal(420L, Fill("Select Count(*) From tblEmpMinuteRounding").Rows[0][0]);
            // Two statements in one command fill two tables; Tables[1] holds the second SELECT.
            csData d = Data("SELECT 1 AS A; SELECT 'b' AS B");
            d.FillDataSetVistaDB();
            Assert.Equal("b", d.DatasetDataOut.Tables[1].Rows[0]["B"]);

            DateTime outAt = new DateTime(2026, 3, 3, 17, 0, 0);
            d = Data(null);
            d.SetCommandInsert("sp_EmpTimeClock_Insert");
            d.SetParameterInt("@EmpID", 971);
            foreach (string name in new[] { "@ZoneID", "@TransTypeID", "@AcctCodeID" }) d.SetParameterInt(name, 0);
            foreach (string name in new[] { "@InAtIPAddr", "@OutAtIPAddr", "@AtComp" }) d.SetParameterVarChar(name, "");
            d.SetParameterDateTime("@Clockin", outAt.AddHours(-8));
            d.SetParameterDateTime("@ClockOut", outAt);
            d.ExecuteInsertSQL();
            int id = d.InsertID;
            // Comparing with MAX(PlaceHolder) works because xUnit runs the tests of one class one
            // at a time, so this insert is the newest row. The id is cast to long to match the
            // value SQLite returns.
            Assert.Equal(Fill("SELECT MAX(PlaceHolder) FROM tblEmpTimeClock").Rows[0][0], (long)id);

            d = Data(null);
            d.SetSelectCommand("sp_EmpTimeClock_Select");
            d.SetParameterInt("@PlaceHolder", id);
            d.ExecuteSelectSQL();
            Assert.Equal(outAt, d.DataOut.Rows[0]["ClockOut"]);
            Assert.Equal("", d.ErrorReturn);
        }

        [Fact]
        public void ConnFollowsDataLocationAndReportsAnUnusableOne()
        {
            // The same csGlobal is used throughout, so Conn must read the location file again on
            // each get.
            csGlobal g = new csGlobal();
            Assert.Equal("Data Source = " + db.DbFile, g.Conn);
            Assert.Equal("", g.sErr);
            string local = "Data Source = " + Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\\PRIREVEL Time Clock\\";
            try
            {
                // A saved line break, and a saved connection string, name the same file.
                foreach (string saved in new[] { db.DbFile + "\r\n", "Data Source = " + db.DbFile })
                {
                    File.WriteAllText(TestDatabase.Location, saved);
                    Assert.Equal("Data Source = " + db.DbFile, g.Conn);
                    Assert.Equal("", g.sErr);
                }
                File.Delete(TestDatabase.Location);
                // With no location file, Conn falls back to the folder itself, written with
                // Windows backslashes, and reports no error.
                Assert.Equal(local, g.Conn);
                Assert.Equal("", g.sErr);
                // A missing file, and an existing one that is no vdb3.
                foreach (string saved in new[] { db.Dir + "/gone.vdb3", TestDatabase.Location })
                {
                    File.WriteAllText(TestDatabase.Location, saved);
                    Assert.Equal(local, g.Conn);
                    Assert.Contains(saved, g.sErr);
                }
            }
            finally
            {
                // Restores the bare path so later tests connect to the copy again.
                File.WriteAllText(TestDatabase.Location, db.DbFile);
            }
        }

        [Fact]
        public void DateToolsRewriteCultureDatesAsUsText()
        {
            // en-GB reads day first. "31/12/2023 14:05:59" becomes month-first "12/31/2023 14:05"
            // with the seconds dropped, and "01/02/2024", the first of February, becomes
            // "02/01/2024 00:00".
            WithCulture("en-GB", () =>
            {
                csDateTimeTools t = new csDateTimeTools { FromDate = "31/12/2023 14:05:59", ToDate = "01/02/2024" };
                Assert.Equal("12/31/2023 14:05", t.FromDate);
                Assert.Equal("02/01/2024 00:00", t.ToDate);
                // A value that cannot be parsed throws and leaves the previous FromDate unchanged.
                Assert.Throws<FormatException>(() => t.FromDate = "not a date");
                Assert.Equal("12/31/2023 14:05", t.FromDate);
            });
        }

        [Fact]
        public void ProgramSqlFormsWorkOnSqlite()
        {
            WithCulture("en-US", () =>
            {
                // Now.ToString() gives "12/15/2026 7:30:00 PM" here; the row comes back as a DateTime.
                DateTime at = new DateTime(2026, 12, 15, 19, 30, 0);
                csData d = Data("INSERT INTO [tblEmpTimeClock] ([EmpID], [Clockin] ,[TransTypeID]) VALUES (971, '" + at + "',0 )");
                d.InsertDataVistaDB();
                Assert.Equal("", d.ErrorReturn);
                // Top 1 with Order By PlaceHolder Desc picks the newest open punch. In the SQLite
                // layer, '12/15/2026' becomes '2026-12-15 00:00:00', so it compares correctly as
                // text against stored ISO dates. Its PlaceHolder is compared with the first cell
                // the insert left in DataOut.
                DataRow r = Fill("Select Top 1 PlaceHolder, ClockIn From tblEmpTimeClock WHERE ((ClockIn >= '12/15/2026') AND ((ClockOut) Is Null)) Order By PlaceHolder Desc").Rows[0];
                Assert.Equal(new object[] { d.DataOut.Rows[0][0], at }, r.ItemArray);
                d = Data("INSERT INTO TmpHourBrakeDrown (DateIn) VALUES ('')");
                d.InsertDataVistaDB();
                // Expects exactly one NULL DateIn, so the seeded table must hold none and no other
                // test writes to it.
                Assert.Equal(1L, Fill("Select Count(*) From TmpHourBrakeDrown Where DateIn Is Null").Rows[0][0]);

                // #7:00 AM# has no date and parses as today at 07:00, so only its time of day is
                // checked. at.Date.AddDays(30) is 14 January 2027. True is stored as 1, and '12:00
                // AM' stays text because it is not a full date.
                Run("UPDATE tblEmpCompanies SET WkBeginTime = #7:00 AM#, DemEnd = #" + at.Date.AddDays(30) + "#, IsCust = True, Slogan = '12:00 AM'");
                DataRow c = Fill("Select WkBeginTime, DemEnd, IsCust, Slogan From tblEmpCompanies").Rows[0];
                Assert.Equal(new TimeSpan(7, 0, 0), DateTime.Parse(c["WkBeginTime"].ToString()).TimeOfDay);
                Assert.Equal(new object[] { new DateTime(2027, 1, 14), true, "12:00 AM" }, new[] { c["DemEnd"], c["IsCust"], c["Slogan"] });
                // Each + next to a quoted string becomes ||, giving "Admin, Account" for the
                // seeded supervisor, and True becomes 1.
                DataTable sup = Fill("Select Lastname + ', ' + Firstname as Supervisor, EmpID FROM tblEmpEmployees Where IsSup = True Order By LastName");
                Assert.Single(sup.Select("Supervisor = 'Admin, Account'"));
            });
        }

        [Fact]
        public void PositionalCallsAndDropProcedure()
        {
            // The arguments map by position onto the procedure's parameter list. The comma inside
            // 'Acme, ''Best''' is not a separator, '7:00 AM' stays text, 2 binds as a long and 8.5
            // as a double.
            Run("sp_Emp_Company_Update 402,'Acme, ''Best''' ,'','','','boss@acme.test','1 Main St','','','Town','ST','12345','',0,'555-0100','555-0101','secret', 1, 2, 1, 0, 0, 'Monday', '7:00 AM' , 0, 1, 0, 1, 8.5, 30");
            DataRow c = Fill("Select CompanyName, AdminPassword, WkBeginTime, PRounding, AutoAfterHours From tblEmpCompanies").Rows[0];
            Assert.Equal(new object[] { "Acme, 'Best'", "secret", "7:00 AM", 2L, 8.5 }, c.ItemArray);
            // The empty values are stored as NULL; the doubled quotes in the name stay quotes.
            Assert.Equal(1L, Fill("Select Count(*) From tblEmpCompanies Where FedTaxID Is Null And Street2 Is Null").Rows[0][0]);
            Assert.Equal("Admin", Fill("sp_EmpEmployees_Select 971").Rows[0]["Lastname"]);

            // DROP PROCEDURE deletes only the row with that exact name, so calling it afterwards
            // fails with its name in the error, while sp_Check_412 still returns 412.
            Run("DROP PROCEDURE sp_Check_413");
            csData d = Data("sp_Check_413");
            d.FillDataTableVistaDB();
            Assert.Contains("sp_Check_413", d.ErrorReturn);
            Assert.Equal(412L, Fill("sp_Check_412").Rows[0][0]);
        }

        [Fact]
        public void MissingDatabaseFileIsAnErrorNotANewFile()
        {
            // The test writes the path with backslashes as the program does. The provider turns
            // them into slashes, and because the file must already exist, a missing one gives an
            // error instead of a new empty file.
            string dir = "Data Source = " + db.Dir.Replace('/', '\\');
            csData d = new csData { ConnVistaDB = dir + "\\solmetor.vdb3", SQL = "Select Count(*) From tblEmpEmployees" };
            d.FillDataTableVistaDB();
            Assert.Equal("", d.ErrorReturn);
            d = new csData { ConnVistaDB = dir + "\\none.vdb3", SQL = d.SQL };
            d.FillDataTableVistaDB();
            Assert.NotEqual("", d.ErrorReturn);
            Assert.False(File.Exists(db.Dir + "/none.vdb3"));
        }
    }
}
