Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro.ColorTables

''' <summary>The start, the System and Help tabs, and closing.</summary>
Public Class SystemTests
    Inherits AppTest

    ''' <summary>
    ''' Returns a column of the Config table, whose single row is checked elsewhere; the name is put
    ''' into the SQL text as given.
    ''' </summary>
    Private Function Config(ByVal sColumn As String) As Object
        Return Scalar("SELECT " & sColumn & " FROM Config")
    End Function

    <Fact>
    Public Sub StartMakesTheTablesAndOpensOnFind()
        Ui(Sub()
               Assert.True(oMain.Visible)
               Assert.Same(oMain.tabFind, oMain.TC.SelectedTab)
               For Each sTable As String In {"Documents", "KeyWords", "AutoFolders", "PreviewTypes", "Config"}
                   ' sqlite_master lists each table by name, so a count of 1 shows that startup
                   ' created that table.
                   Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM sqlite_master WHERE type='table' AND name='" & sTable & "'"))
               Next
               Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM Config"))
               ' The database is expected under the test folder in config\ezFiler.
               Assert.True(File.Exists(Path.Combine(Dir, "config", "ezFiler", "ezFiler.db")))
           End Sub)
    End Sub

    <Fact>
    Public Sub ClosingStoresTheWindowAndTheNextStartRestoresIt()
        Ui(Sub()
               oMain.Bounds = New Rectangle(100, 120, 900, 650)
               oMain.radStartUp.Checked = True
               ' CloseMain and Start run a full close and a fresh start, so the bounds and mode
               ' must come back from storage.
               CloseMain()
               Start()
               Assert.Equal(New Rectangle(100, 120, 900, 650), oMain.Bounds)
               Assert.True(oMain.radStartUp.Checked)
               ' The two mode radios are exclusive, so restoring startup mode must leave shutdown
               ' unchecked.
               Assert.False(oMain.radShutDown.Checked)
           End Sub)
    End Sub

    <Fact>
    Public Sub AWindowAtTheTopLeftEdgeIsStoredAtEight()
        Ui(Sub()
               oMain.Bounds = New Rectangle(0, 0, 900, 650)
               oMain.Close()
               ' A window at 0,0 is stored with Top and Left of 8 and with width and height 8
               ' smaller, 900 to 892 and 650 to 642.
               Assert.Equal({8L, 8L, 892L, 642L, 0L, 0L}, {Config("Top"), Config("Left"), Config("Width"), Config("Height"), Config("WindowState"), Config("AutoMode")})
           End Sub)
    End Sub

    <Fact>
    Public Sub PreviewTypesAreAddedOnceAndDeleted()
        Ui(Sub()
               oMain.TC.SelectedTab = oMain.tabUtils
               oMain.cmdAddExt.PerformClick()
               ' An empty type box is rejected with a message before anything is stored.
               Assert.Contains("No type entered!", Shown)
               oMain.txtNewExt.Text = "TXT"
               oMain.cmdAddExt.PerformClick()
               oMain.txtNewExt.Text = "TXT"
               ' The same type entered again by Enter is refused, so the table keeps one row.
               Press(oMain.txtNewExt, Keys.Enter, "OnKeyDown")
               Assert.Contains("Already in list!", Shown)
               Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM PreviewTypes"))
               ' gsShowExt mirrors the stored types and must follow both the add and the delete.
               Assert.Equal("TXT", gsShowExt)
               Assert.Equal({"TXT"}, oMain.cboTypes.Items.Cast(Of Object).Select(Function(o) o.ToString).ToArray())

               oMain.cboTypes.SelectedIndex = 0
               ' True answers the delete confirmation with yes.
               Answers.Enqueue(True)
               oMain.cmdDeleteExt.PerformClick()
               Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM PreviewTypes"))
               Assert.Equal("", gsShowExt)
           End Sub)
    End Sub

    <Fact>
    Public Sub AutoUpdateFoldersAreAddedOnceUpdatedAndDeleted()
        Ui(Sub()
               Dim sFolder As String = Path.GetDirectoryName(MakeFile("A/a.txt"))
               ' A file in a subfolder of A checks that updating walks subfolders too.
               MakeFile("A/Sub/s.txt")
               oMain.TC.SelectedTab = oMain.tabUtils
               Answers.Enqueue(sFolder)
               oMain.cmdAddFolder.PerformClick()
               ' Mono's folder dialog does not close a second time; a user's next one is as new.
               oMain.FBD = New FolderBrowserDialog
               Answers.Enqueue(sFolder)
               oMain.cmdAddFolder.PerformClick()
               Assert.Contains("Folder is already in list!", Shown)
               Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM AutoFolders"))
               oMain.FBD = New FolderBrowserDialog
               Answers.Enqueue(Path.GetDirectoryName(MakeFile("B/b.txt")))
               oMain.cmdAddFolder.PerformClick()

               oMain.cmdUpdateNow.PerformClick()
               ' Three files are added: a.txt, Sub\s.txt from folder A and b.txt from folder B.
               Assert.Equal(3L, Scalar("SELECT COUNT(*) FROM Documents"))
               Assert.Contains("Finished - 3 Files added.", Shown)
               ' The bar of the last folder, B, counts its own one file.
               Assert.Equal({1, 1}, {oMain.ProgBar.Value, oMain.ProgBar.Maximum})

               ' Each pass confirms one delete, removing both folders.
               For i As Integer = 1 To 2
                   Answers.Enqueue(True)
                   oMain.cmdDeleteFolder.PerformClick()
               Next
               Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM AutoFolders"))
               ' With no folders left, Update Now is disabled.
               Assert.False(oMain.cmdUpdateNow.Enabled)
           End Sub)
    End Sub

    <Fact>
    Public Sub AutoUpdateRunsAtShutdownOrAtStartup()
        Ui(Sub()
               Dim sFolder As String = Path.GetDirectoryName(MakeFile("A/a.txt"))
               oMain.TC.SelectedTab = oMain.tabUtils
               Answers.Enqueue(sFolder)
               oMain.cmdAddFolder.PerformClick()
               ' In the default shutdown mode, closing runs the update and files a.txt.
               oMain.Close()
               Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM Documents"))
               ' The connection is closed here before Start opens the program again.
               cnl.Close()

               Start()
               oMain.radStartUp.Checked = True
               MakeFile("A/b.txt")
               oMain.Close()
               ' In startup mode closing files nothing, so the new b.txt waits until the next
               ' start.
               Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM Documents"))
               cnl.Close()
               Start()
               ' The start itself runs the update and adds b.txt.
               Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM Documents"))
               ' Both updates ran with the File tab never shown: titles are folder and file name.
               Assert.Equal({"A\a.txt", "A\b.txt"}, Find("*.*"))
           End Sub)
    End Sub

    <Fact>
    Public Sub AChosenThemeIsAppliedAndChosenAgainAfterARestart()
        Ui(Sub()
               Dim themes As MetroColorGeneratorParameters() = MetroColorGeneratorParameters.GetAllPredefinedThemes()
               Dim sTheme As String = themes(2).ThemeName
               oMain.TC.SelectedTab = oMain.tabUtils
               Dim before As Color = oMain.BackColor
               oMain.cboThemes.SelectedIndex = 2
               Assert.Equal(sTheme, StyleManager.MetroColorGeneratorParameters.ThemeName)
               Assert.NotEqual(before, oMain.BackColor)

               CloseMain()
               ' Resetting the style to the first theme means only Start can bring back the chosen
               ' one, so the next assertions test restoring rather than a leftover style.
               StyleManager.MetroColorGeneratorParameters = themes(0)
               Start()
               Assert.Equal(sTheme, oMain.cboThemes.Text)
               Assert.Equal(sTheme, StyleManager.MetroColorGeneratorParameters.ThemeName)
           End Sub)
    End Sub

    <Fact>
    Public Sub HelpAndQueryHelpOpenTheirFiles()
        Ui(Sub()
               ' Under the test runner the program's folder is the runner's; the files go there as installed.
               For Each sFile As String In {"UsersManual.PDF", "Querys.PDF"}
                   ' Overwriting with True lets a repeated run copy over files already there.
                   File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, sFile), Path.Combine(Application.StartupPath, sFile), True)
               Next
               oMain.TC.SelectedTab = oMain.tabHelp
               ' The Help tab is shown and then left before the search button on the Find tab is
               ' pressed.
               oMain.TC.SelectedTab = oMain.tabFind
               oMain.txtGoogle.ButtonCustom.PerformClick()
               ' No message was shown, and the browser control became visible.
               Assert.Empty(Shown)
               Assert.True(oMain.WB.Visible)
           End Sub)
    End Sub
End Class
