Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Runs the program's forms for the tests: all on one UI thread, on a fresh copy of the database in
''' the program's own data folder, with the modal dialogs answered as a user would answer them.
''' </summary>
Public Module Harness

    Public ReadOnly DataFolder As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "/PRIREVEL Time Clock/"
    ''' <summary>The texts of the message boxes and the titles of the dialogs seen, in order.</summary>
    Public ReadOnly Seen As New List(Of String)
    ''' <summary>The first failure met inside a dialog's own loop; Ribbon raises it in the test.</summary>
    Public Failure As Exception
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread
    Private WithEvents Watch As System.Windows.Forms.Timer
    Private Saved As String

    ''' <summary>Gives the program a new data folder holding a fresh database (free edition, company id 1000).</summary>
    Public Sub FreshData()
        If Saved Is Nothing Then
            ' The machine's own data folder is set aside for the run and put back at its end.
            Saved = DataFolder.TrimEnd("/"c) & " (before tests)"
            If System.IO.Directory.Exists(DataFolder) Then System.IO.Directory.Move(DataFolder, Saved)
            AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf PutBack
            AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf PutBack
        End If
        If System.IO.Directory.Exists(DataFolder) Then System.IO.Directory.Delete(DataFolder, True)
        System.IO.Directory.CreateDirectory(DataFolder)
        System.IO.File.Copy(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "solmetor.vdb3"), DataFolder & "solmetor.vdb3")
        Dim reg As New solmetor.csRegistration()
        reg.SetCompany(1000)
        reg.SetDemo()
        Seen.Clear()
        Answers.Clear()
        Failure = Nothing
    End Sub

    Private Sub PutBack(ByVal sender As Object, ByVal e As EventArgs)
        If System.IO.Directory.Exists(DataFolder) Then System.IO.Directory.Delete(DataFolder, True)
        If System.IO.Directory.Exists(Saved) Then System.IO.Directory.Move(Saved, DataFolder)
    End Sub

    ''' <summary>The main window as the program starts it: shown, its start-up run.</summary>
    Public Function Started() As solmetor.frmMainNew
        Dim main As New solmetor.frmMainNew()
        main.Show()
        Pump()
        Return main
    End Function

    ''' <summary>Runs SQL on the program's database and gives the first column of the first row.</summary>
    Public Function Scalar(ByVal sql As String) As String
        Dim d As New EmpData.csData()
        d.ConnVistaDB = New EmpGlobal.csGlobal().Conn
        d.SQL = sql
        d.FillDataTableVistaDB()
        Assert.Equal("", d.ErrorReturn)
        Return If(d.DataOut.Rows.Count = 0, Nothing, d.DataOut.Rows(0)(0).ToString())
    End Function

    ''' <summary>Queues the answer to the next modal dialog; a message box with none queued gets OK.</summary>
    Public Sub Answer(ByVal act As Action(Of Form))
        Answers.Enqueue(act)
    End Sub

    ''' <summary>Answers the next dialog with the given button.</summary>
    Public Sub Answer(ByVal result As DialogResult)
        Answers.Enqueue(Sub(f) f.DialogResult = result)
    End Sub

    ''' <summary>
    ''' Works the next dialog (a T) from inside its own modal loop, so the message boxes it opens are
    ''' answered too; a dialog that its own buttons did not close is closed after.
    ''' </summary>
    Public Sub OnForm(Of T As Form)(ByVal act As Action(Of T))
        Answer(Sub(f) f.BeginInvoke(New MethodInvoker(
            Sub()
                Try
                    act(DirectCast(f, T))
                Catch ex As Exception
                    If Failure Is Nothing Then Failure = ex
                End Try
                If f.Visible AndAlso f.DialogResult = DialogResult.None Then f.Close()
            End Sub)))
    End Sub

    ''' <summary>Clicks a ribbon item's button as the mouse does (nothing happens while it is hidden).</summary>
    Public Sub Ribbon(ByVal item As DevExpress.XtraBars.BarItem)
        Dim views As List(Of Control) = GetType(DevExpress.XtraBars.BarItem).GetField("views", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(item)
        DirectCast(views(0), Button).PerformClick()
        Pump()
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    ''' <summary>Runs a test body on the UI thread, with dialogs answered, and waits for it.</summary>
    Public Sub Ui(ByVal body As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      Watch = New System.Windows.Forms.Timer() With {.Interval = 50, .Enabled = True}
                                      For Each a As Action In Work.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.IsBackground = True
            UiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         body()
                         Pump()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(60000) Then Throw New TimeoutException("The UI did not answer.")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>A form's control by name, private ones included.</summary>
    Public Function Ctl(Of T)(ByVal f As Object, ByVal name As String) As T
        Return f.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(f, Nothing)
    End Function

    ''' <summary>Clicks (or double-clicks) a control as the mouse would, raising its Click event.</summary>
    Public Sub Click(ByVal c As Control, Optional ByVal handler As String = "OnClick")
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
        Pump()
    End Sub

    ''' <summary>Lets the UI thread handle its pending messages (Shown, clicks, timers).</summary>
    Public Sub Pump()
        For i As Integer = 1 To 10
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watch.Tick
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible AndAlso f.Tag IsNot "answered" Then
                f.Tag = "answered"
                Dim text As Reflection.FieldInfo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Seen.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                If Answers.Count > 0 Then
                    Answers.Dequeue()(f)
                ElseIf text IsNot Nothing Then
                    f.DialogResult = DialogResult.OK
                End If
                Exit For
            End If
        Next
    End Sub
End Module
