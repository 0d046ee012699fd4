Imports System.Data.SQLite
Imports System.IO

''' <summary>
''' The program's start and the globals and helpers that every form calls.
''' </summary>
Module Globals
    ''' <summary>
    ''' The per-user application-data folder of ezFiler; it holds the database and the error log.
    ''' </summary>
    Public gsAppData As String
    Public gsAppTheme As String = ""
    ''' <summary>
    ''' The PreviewTypes extensions run together with no separator, as LoadExt builds them.
    ''' </summary>
    Public gsShowExt As String = ""
    ''' <summary>
    ''' The one connection every form uses.
    ''' </summary>
    Public cnl As SQLiteConnection
    Public oMain As frmMain

    Public Sub Main()
        Application.EnableVisualStyles()
        StartUp()
        Application.Run(oMain)
    End Sub

    ''' <summary>
    ''' Opens ezFiler.db, the one under gsAppData when present, else the one beside the executable.
    ''' With neither, a new one is made under gsAppData. Then builds the main window from Config.
    ''' </summary>
    Public Sub StartUp()
        Dim sDB As String
        Dim cmd As SQLiteCommand

        gsAppData = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "ezFiler")
        Directory.CreateDirectory(gsAppData)
        sDB = Path.Combine(gsAppData, "ezFiler.db")
        If Not File.Exists(sDB) AndAlso File.Exists(Path.Combine(Application.StartupPath, "ezFiler.db")) Then
            sDB = Path.Combine(Application.StartupPath, "ezFiler.db")
        End If

        Dim bNew As Boolean = Not File.Exists(sDB)
        cnl = New SQLiteConnection("Data Source=" & sDB)
        cnl.Open()
        cmd = New SQLiteCommand
        cmd.Connection = cnl
        If bNew Then
            ' Config gets its one row now, since frmMain_FormClosing updates it with no WHERE.
            cmd.CommandText = "CREATE TABLE Documents (DocumentUID INTEGER PRIMARY KEY AUTOINCREMENT, Title TEXT, Filename TEXT, Type TEXT, Added DATETIME);" &
                              "CREATE TABLE KeyWords (DocumentUID INTEGER, Word TEXT);" &
                              "CREATE TABLE AutoFolders (FolderUID INTEGER PRIMARY KEY AUTOINCREMENT, FolderName TEXT, SubFolders INTEGER);" &
                              "CREATE TABLE PreviewTypes (Ext TEXT);" &
                              "CREATE TABLE Config (WindowState INTEGER, Top INTEGER, Left INTEGER, Width INTEGER, Height INTEGER, Theme TEXT, AutoMode INTEGER);" &
                              "INSERT INTO Config (WindowState, Theme, AutoMode) VALUES (0, '', 0);"
            cmd.ExecuteNonQuery()
        End If

        oMain = New frmMain
        cmd.CommandText = "SELECT * FROM Config"
        Using r As SQLiteDataReader = cmd.ExecuteReader()
            If r.Read() Then
                gsAppTheme = r("Theme").ToString
                ' A new database holds no bounds yet, so the designer's stay.
                If Not IsDBNull(r("Width")) Then
                    oMain.Bounds = New Rectangle(CInt(r("Left")), CInt(r("Top")), CInt(r("Width")), CInt(r("Height")))
                End If
                If CInt(r("WindowState")) = FormWindowState.Maximized Then oMain.WindowState = FormWindowState.Maximized
                ' Set before the form loads, since frmMain_Load starts Timer1 when radStartUp is checked.
                oMain.radStartUp.Checked = (CInt(r("AutoMode")) = 1)
                oMain.radShutDown.Checked = Not oMain.radStartUp.Checked
            End If
        End Using
        LoadExt()
    End Sub

    ''' <summary>
    ''' Fills the System tab's type list from PreviewTypes and rebuilds gsShowExt.
    ''' </summary>
    Public Sub LoadExt()
        Dim ds As New DataSet
        Dim da As New SQLiteDataAdapter("SELECT Ext FROM PreviewTypes ORDER BY Ext", cnl)

        da.Fill(ds, "Types")
        gsShowExt = ""
        oMain.cboTypes.Items.Clear()
        For Each row As DataRow In ds.Tables(0).Rows
            oMain.cboTypes.Items.Add(row("Ext").ToString)
            gsShowExt &= row("Ext").ToString
        Next
    End Sub

    Public Function YesNo(ByVal sMsg As String, ByVal bCaution As Boolean) As Boolean
        Dim q As New Question
        With q
            .lblMsg.Text = sMsg
            .bCaution = bCaution
            .ShowDialog()
        End With
        Return q.bYes
    End Function

    Public Sub ErrorMsg(ByVal sMsg As String)
        Dim eb As New ErrorBox
        eb.lblMsg.Text = sMsg
        eb.ShowDialog()
    End Sub

    Public Sub InfoBox(ByVal sMsg As String)
        oMain.AlertMsg(sMsg)
    End Sub

    ''' <summary>
    ''' Shows sMsg in a balloon that closes itself after iDelay ms.
    ''' </summary>
    Public Sub Flash(ByVal sMsg As String, ByVal bErr As Boolean, ByVal bCaution As Boolean, ByVal iDelay As Integer)
        Dim fm As New FlashMsg
        With fm
            .sMsg = sMsg
            .bErr = bErr
            .bCaution = bCaution
            .iDelay = iDelay
            .ShowDialog()
        End With
    End Sub

    Public Sub Saved()
        Flash("Saved", False, False, 800)
    End Sub

    Public Sub Deleted()
        Flash("Deleted", False, False, 800)
    End Sub

    ''' <summary>
    ''' Waits iMs ms while the window keeps handling events, so a Cancel click gets through.
    ''' </summary>
    Public Sub Wait(ByVal iMs As Integer)
        Dim sw As Stopwatch = Stopwatch.StartNew()
        Do While sw.ElapsedMilliseconds < iMs
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Sub ShowMessage(ByVal sMsg As String)
        oMain.lblMessage.Text = sMsg
    End Sub

    ''' <summary>
    ''' Appends the exception with its time to ezFiler.log under gsAppData.
    ''' </summary>
    Public Sub LogIt(ByVal ex As Exception, ByVal bShow As Boolean)
        File.AppendAllText(Path.Combine(gsAppData, "ezFiler.log"), Now.ToString & "  " & ex.ToString & vbNewLine)
        If bShow Then ErrorMsg(ex.Message)
    End Sub

    ''' <summary>
    ''' The keyword as stored: trimmed and without the characters DoGoogle strips from a search,
    ''' so every stored word can be found.
    ''' </summary>
    Public Function Clean(ByVal sWord As String) As String
        For Each c As String In {"'", """", "(", ")", "="}
            sWord = sWord.Replace(c, "")
        Next
        Return sWord.Trim
    End Function

    ''' <summary>
    ''' The Filename as stored and as IsDupe compares it: wrapped in double quotes when bQuote.
    ''' </summary>
    Public Function FixFileName(ByVal sFile As String, ByVal bQuote As Boolean) As String
        If bQuote Then Return ControlChars.Quote & sFile & ControlChars.Quote
        Return sFile
    End Function

    Public Function IsDupe(ByVal sFile As String) As Boolean
        Dim cmd As New SQLiteCommand("SELECT COUNT(*) FROM Documents WHERE Filename=@Filename", cnl)
        cmd.Parameters.AddWithValue("@Filename", sFile)
        Return CInt(cmd.ExecuteScalar) > 0
    End Function

    ''' <summary>
    ''' Read-only grids that select whole rows, since delete and copy walk SelectedRows.
    ''' </summary>
    Public Sub SetDataGridStyle(ByVal dg As DataGridView, ByVal bMulti As Boolean)
        With dg
            .ReadOnly = True
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = bMulti
        End With
    End Sub
End Module
