''' <summary>
''' Keeps per-machine registration state in text files inside one folder under the common
''' application data directory: an encrypted status marker, a company ID stored as a multiplied
''' number, and the path of the data file. Reads go through GetFileContents, which first creates the
''' company and status files with default contents if either is missing. Any read therefore leaves
''' both files in place. Writes go through SaveTextToFile, which replaces the target file.
''' CheckLicense decrypts the status file and sets the flag that IsDemo exposes.
''' </summary>
Public Class csRegistration

    Private bIsNetWork As Boolean
    Private bIsDemo As Boolean
    Private bIsExpired As Boolean
    Private iExpDays As Long

    Private bIsNew As Boolean

    Public ReadOnly Property IsNew() As Boolean
        Get
            Return bIsNew
        End Get
    End Property
    Public ReadOnly Property IsDemo() As Boolean
        Get
            Return bIsDemo
        End Get
    End Property
    Public ReadOnly Property IsExpired() As Boolean
        Get
            Return bIsExpired
        End Get
    End Property
    Public ReadOnly Property ExpDays() As Long
        Get
            Return iExpDays
        End Get
    End Property

    ''' <summary>
    ''' IsDemo becomes False only when the decrypted file text equals the text that ActivateSys
    ''' encrypts; the other branches both set it True.
    ''' </summary>
    Public Sub CheckLicense()
        Dim oMngEncrytion As New ManageEncryption
        Dim sDemoDate As String = ""
        Dim sLocFolder As String = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
        Dim sLoc As String = sLocFolder & "\PRIREVEL Time Clock\" & "ckzinfo.txt"
        Dim sErr As String = ""
        sDemoDate = GetFileContents(sLoc, sErr)
        ' DeCryptData returns an exception message on failure, so a file holding an encrypted date
        ' from SetDemo, or damaged data, still yields a string here.
        sDemoDate = oMngEncrytion.DeCryptData(sDemoDate, "ENTERPRISES")
        If sDemoDate = "ALEXMORGAN" Then
            bIsDemo = False
        Else
            If sDemoDate.Substring(0, 9) = "Bad Data." Then

                bIsDemo = True
            Else
                bIsDemo = True
            End If
        End If

    End Sub

    Public Function GetCompanyID() As Long
        Dim oMngEncrytion As New ManageEncryption
        Dim sCompID As String = ""
        bIsNew = False
        ' A missing company file is created with the default ID 1000, and IsNew reports that this
        ' call created it.
        If Not System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\" & "SolmeTor.txt") Then
            SetCompany(1000)
            bIsNew = True
        Else
            Dim sLocFolder As String = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
            Dim sLoc As String = sLocFolder & "\PRIREVEL Time Clock\" & "SolmeTor.txt"
            Dim sErr As String = ""
            sCompID = GetFileContents(sLoc, sErr)
        End If
        If sCompID = "" Then
            GetCompanyID = 0
        Else
            ' The file holds the ID multiplied by 25846583, so dividing recovers it: 1000 is saved
            ' as 25846583000 and reads back as 1000.
            GetCompanyID = CLng(sCompID) / 25846583
        End If

        Return 1000
    End Function


    ''' <summary>
    ''' Deletes the status file and writes the encrypted activation text in its place, so a later
    ''' CheckLicense reports a non-demo install.
    ''' </summary>
    Public Sub ActivateSys()

        Dim oMngEncryption As New ManageEncryption
        Dim sResult As String = ""
        Dim sData As String = ""
        sData = oMngEncryption.EncryptData("ALEXMORGAN", "ENTERPRISES")
        Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\" & "ckzinfo.txt")
        SaveTextToFile(sData, System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\" & "ckzinfo.txt")
    End Sub
    ''' <summary>
    ''' Encrypts the date 30 days after today as text, and writes it only when no status file
    ''' exists, so it never overwrites an activation.
    ''' </summary>
    Public Sub SetDemo()

        Dim oMngEncryption As New ManageEncryption
        Dim sResult As String = ""
        Dim sData As String = ""
        sData = oMngEncryption.EncryptData(DateAdd(DateInterval.Day, 30, Date.Today).ToString, "ENTERPRISES")
        If Not System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\" & "ckzinfo.txt") Then
            SaveTextToFile(sData, System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\" & "ckzinfo.txt")
        End If

    End Sub
    Public Function SetCompany(ByVal lCompID As Long) As Boolean

        Dim oMngEncryption As New ManageEncryption
        Dim sResult As String = ""
        Dim sData As String = ""
        ' Writes the ID times 25846583 as decimal text, replacing any earlier value; 1000 becomes
        ' "25846583000".
        SaveTextToFile((lCompID * 25846583).ToString, System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\" & "SolmeTor.txt")

    End Function

    ''' <summary>
    ''' Creates both default files before reading, so on first run, reading either file returns
    ''' freshly written contents.
    ''' </summary>
    Public Function GetFileContents(ByVal FullPath As String, Optional ByRef ErrInfo As String = "") As String

        ' --- Dim as string value
        Dim strContents As String

        If Not System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\" & "SolmeTor.txt") Then
            SetCompany(1000)

        End If
        If Not System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\" & "ckzinfo.txt") Then
            SetDemo()

        End If

        ' Reads the whole file as one string; a missing FullPath other than the two files above
        ' throws here.
        Dim objReader As New System.IO.StreamReader(FullPath)
        strContents = objReader.ReadToEnd
        objReader.Close()
        Return strContents
    End Function
    Public Function SaveTextToFile(ByVal strData As String, ByVal FullPath As String, Optional ByVal ErrInfo As String = "") As Boolean

        Dim bAns As Boolean = False
        ' StreamWriter with only a path creates or overwrites the file; an I/O failure throws
        ' instead of returning False.
        Dim objReader As New System.IO.StreamWriter(FullPath)
        objReader.Write(strData)
        objReader.Close()

        bAns = True
        Return bAns

    End Function

    ''' <summary>
    ''' Stores the given path as plain text in DataLocation.txt, overwriting any earlier location.
    ''' </summary>
    Public Sub SetLocation(ByVal sNewLoc As String)
        Dim oMngEncryption As New ManageEncryption
        Dim oRegistry As New csRegistration
        oRegistry.SaveTextToFile(sNewLoc, System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\" & "DataLocation.txt")
        oMngEncryption = Nothing
        oRegistry = Nothing
    End Sub

    ''' <summary>
    ''' On first use, writes and returns the path of solmetor.vdb3 in the same folder. Otherwise,
    ''' content without "vdb3" is treated as encrypted: it is decrypted with a separate passphrase
    ''' and saved back as plain text, so later calls read it directly.
    ''' </summary>
    Public Function GetFileLocation() As String

        Dim sNewLoc As String = ""
        Dim oMngEncryption As New ManageEncryption
        Dim oRegistry As New csRegistration
        If Not System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\" & "DataLocation.txt") Then
            SetLocation(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\" & "solmetor.vdb3")
            sNewLoc = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\" & "solmetor.vdb3"
        Else
            sNewLoc = oRegistry.GetFileContents(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\" & "DataLocation.txt")
            If sNewLoc.Contains("vdb3") = False Then
                sNewLoc = oMngEncryption.DeCryptData(sNewLoc, "ENTERPRISESDisney")
                SetLocation(sNewLoc)
            End If
        End If
        oMngEncryption = Nothing

        oRegistry = Nothing
        Return sNewLoc
    End Function

End Class
