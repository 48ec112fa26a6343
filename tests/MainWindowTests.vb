''' <summary>
''' Drives the main window through its toolbar buttons and grid as a user would, and checks what the
''' Messenger recorded and what ends up on disk. TestDataFolder gives each test its own empty data
''' folder. Some tests fill the database through a Converter and Save it before opening the window,
''' whose start takes the lock. Quit saves the database and removes the lock, so a later Converter
''' start can read back what the window changed. Tests set Messenger.TestAnswer before each click
''' that asks a question.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Reads the BankMasterAccountNo cell of each grid row in display order, so one result shows
    ''' both the sorting and any deletions.
    ''' </summary>
    Private Shared Function MasterAccountNumbers(ByVal main As frmMain) As Integer()
        Return main.DataGridview1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("BankMasterAccountNo").Value)).ToArray
    End Function

    <Fact>
    Public Sub FirstStartShowsMessage5AndTheEmptyListAndQuitSavesAndReleasesTheLock()
        Using data As New TestDataFolder
            Dim main = TestDataFolder.StartMainWindow()
            ' TestDataFolder.New cleared ShownTexts, so this is every message shown at start: only
            ' the one about the newly created database.
            Assert.Equal({"Es wurde eine neue Datenbank angelegt."}, ixnoviaUniversal.Messenger.ShownTexts)
            Assert.Equal({"BankMasterAccountNo", "BankAccountNo", "BankZIPCode", "BankAccountName", "IsToConvert", "IsNew"},
                         main.DataGridview1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name))
            Assert.Empty(main.DataGridview1.Rows.Cast(Of DataGridViewRow))
            ' The lock file exists while the window is open; Quit deletes it and writes the
            ' database file.
            Assert.True(File.Exists(data.LockFile))

            main.ToolStripButtonQuit.PerformClick()
            Assert.False(File.Exists(data.LockFile))
            Assert.True(File.Exists(Path.Combine(data.Folder, "DK10501-6Database.xml")))
        End Using
    End Sub

    <Fact>
    Public Sub SwitchedOffAccountAndDeletionAreKeptAfterQuitAndRestart()
        Using data As New TestDataFolder
            Dim setup = data.StartConverter()
            ' The masters are added out of order (30, 10, 20), so the check below shows that the
            ' grid sorts them ascending.
            For Each master In {30, 10, 20}
                setup.DataSet.tabBankAccounts.AddtabBankAccountsRow("50010060", "00000" & master, "Konto " & master, True, False, master)
            Next
            ' Save releases the lock, which the window's start must then take again.
            setup.Save(False)

            Dim main = TestDataFolder.StartMainWindow()
            Assert.Equal({10, 20, 30}, MasterAccountNumbers(main))

            Dim grid = main.DataGridview1
            ' After sorting, row 1 holds master 20.
            grid.CurrentCell = grid.Rows(1).Cells("BankAccountName")
            ' Answering No leaves all three rows.
            ixnoviaUniversal.Messenger.TestAnswer = MsgBoxResult.No
            main.ToolStripButtonDelete.PerformClick()
            Assert.Equal({10, 20, 30}, MasterAccountNumbers(main))
            ' The Del key on the selected row asks the same question.
            ixnoviaUniversal.Messenger.TestAnswer = MsgBoxResult.Yes
            grid.ClearSelection()
            grid.Rows(1).Selected = True
            ' OnKeyDown is not public, so reflection calls it to send a Delete key to the grid as
            ' a key press would.
            GetType(DataGridView).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(grid, {New KeyEventArgs(Keys.Delete)})
            Assert.Equal({10, 30}, MasterAccountNumbers(main))
            ' The button and the key each asked once, which makes two.
            Assert.Equal(2, ixnoviaUniversal.Messenger.ShownTexts.Where(Function(t) t = "Soll die ausgewählte Bankverbindung gelöscht werden?").Count)

            ' Unticking "Nach ... übernehmen" on the first row, as a click on the box does, then Quit at once.
            grid.CurrentCell = grid.Rows(0).Cells("IsToConvert")
            ' Begin edit, set the box, mark the cell dirty: the change is still uncommitted when
            ' Quit is clicked, so the restart shows whether Quit commits it.
            grid.BeginEdit(False)
            CType(grid.CurrentCell, DataGridViewCheckBoxCell).EditingCellFormattedValue = False
            grid.NotifyCurrentCellDirty(True)
            main.ToolStripButtonQuit.PerformClick()

            Dim restarted = data.StartConverter()
            ' Row 0 was master 10, now unticked; 20 stays deleted; 30 keeps its True.
            Assert.Equal({"10 False", "30 True"}, restarted.DataSet.tabBankAccounts.OrderBy(Function(a) a.BankMasterAccountNo).
                                                      Select(Function(a) a.BankMasterAccountNo & " " & a.IsToConvert))
            ' Saving releases the lock before the folder is deleted.
            restarted.Save(False)
        End Using
    End Sub

    <Fact>
    Public Sub InfoShowsTheSplashUntilTheUserClosesIt()
        Using data As New TestDataFolder
            Dim main = TestDataFolder.StartMainWindow()
            Dim shownText As String = Nothing
            Dim started = Now
            ' The callback ignores the splash for its first two seconds and then closes it. A
            ' non-null shownText after the click shows that the splash stayed open until it was
            ' closed.
            Dim watch = TestDataFolder.OnEveryWindow(Sub(f)
                                                         If TypeOf f Is GUI.SplashScreen.SplashForm AndAlso (Now - started).TotalSeconds > 2 Then
                                                             ' The splash's first control carries the database
                                                             ' version and the data folder.
                                                             shownText = f.Controls(0).Text
                                                             f.Close()
                                                         End If
                                                     End Sub)
            main.ToolStripButtonInfo.PerformClick()
            ' Disposing stops the timer so it cannot close windows in later steps.
            watch.Dispose()

            Assert.NotNull(shownText)
            Assert.Contains("Datenbankversion: 12.9.1", shownText)
            Assert.Contains("Datenverzeichnis: " & data.Folder, shownText)
            main.Close()
        End Using
    End Sub

    ''' <summary>Waits up to ten seconds until the openers have written the expected lines to their log.</summary>
    Private Shared Function OpenerLog(ByVal logFile As String, ByVal expectedLines As Integer) As String()
        Dim lines As String() = {}
        ' 50 tries at 200 ms give the ten seconds. If fewer lines arrive, whatever was read is
        ' returned, so the assertion shows the actual content.
        For attempt = 1 To 50
            If File.Exists(logFile) Then lines = File.ReadAllLines(logFile)
            If lines.Length >= expectedLines Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Return lines
    End Function

    <Fact>
    Public Sub HelpAndRemoteSupportHandTheirAddressOnOrTellWhyTheyCannot()
        ' Debian's Mono 6.8 hands no address to the desktop's URL opener; it runs a program named
        ' like the address from PATH instead, so a stand-in opener stands in such a folder.
        Using data As New TestDataFolder
            Dim openers = Path.Combine(data.Folder, "openers")
            Dim logFile = Path.Combine(data.Folder, "opened.log")
            ' Each name contains slashes, so the script lands in nested folders under openers,
            ' which CreateDirectory builds first.
            For Each opener In {"https:/manuals.example/DK10501-6", "https:/get.teamviewer.com/vendor"}
                Dim script = Path.Combine(openers, opener)
                Directory.CreateDirectory(Path.GetDirectoryName(script))
                ' Each script appends its own name to the log, showing which address was opened.
                File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo " & opener & " >> '" & logFile & "'" & vbLf)
                ' chmod makes the script executable; UseShellExecute False starts chmod directly.
                Process.Start(New ProcessStartInfo("chmod", "+x '" & script & "'") With {.UseShellExecute = False}).WaitForExit()
            Next
            Dim oldPath = Environment.GetEnvironmentVariable("PATH")
            Dim main = TestDataFolder.StartMainWindow()
            Try
                ' Putting openers first in PATH makes the lookup find these scripts.
                Environment.SetEnvironmentVariable("PATH", openers & ":" & oldPath)
                main.ToolStripButtonHelp.PerformClick()
                Assert.Equal({"https:/manuals.example/DK10501-6"}, OpenerLog(logFile, 1))
                main.ToolStripButtonRemoteSupport.PerformClick()
                Assert.Equal({"https:/manuals.example/DK10501-6", "https:/get.teamviewer.com/vendor"}, OpenerLog(logFile, 2))
                ' Only the start message: both openers ran without an error message.
                Assert.Equal(1, ixnoviaUniversal.Messenger.ShownTexts.Count)
            Finally
                ' Restoring PATH in Finally keeps a failed assertion from affecting later tests.
                Environment.SetEnvironmentVariable("PATH", oldPath)
            End Try

            ' With the old PATH no opener is found, so each click adds an error message after
            ' shown(0), the start message.
            main.ToolStripButtonHelp.PerformClick()
            main.ToolStripButtonRemoteSupport.PerformClick()
            Dim shown = ixnoviaUniversal.Messenger.ShownTexts
            Assert.Equal(3, shown.Count)
            Assert.StartsWith("Das Benutzerhandbuch kann nicht geöffnet werden." & vbLf & vbLf & "Details:" & vbLf, shown(1))
            Assert.StartsWith("Die Fernwartung kann nicht gestartet werden." & vbLf & vbLf & "Details:" & vbLf, shown(2))
            ' A length over 60 shows that details follow the fixed heading.
            Assert.True(shown(1).Length > 60 AndAlso shown(2).Length > 60)
            main.Close()
        End Using
    End Sub

End Class
