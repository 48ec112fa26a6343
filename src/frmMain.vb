' Main window of a converter that reads a bank transaction file, writes an output file for a
' chosen period and keeps a grid of bank accounts the user can mark or delete. Load creates the
' Converter and initialises it. Only if that succeeds does it bind the grid to the account table,
' and a failed start closes the window. The Convert button runs fixed steps in order, each gated
' by the same flag: check unmapped order types, pick and read a file, choose a period, write the
' output. Closing saves the converter only after a successful start. The Converter supplies the
' data, settings and numbered messages for every handler.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Text.RegularExpressions

Public Class frmMain
    ''' <summary>
    ''' Created in Load; every handler except the remote-support one assumes it exists.
    ''' </summary>
    Private WithEvents _Converter As Converter = Nothing
    ''' <summary>
    ''' Taken from the converter and used for all numbered messages; it stays Nothing if the
    ''' Converter constructor fails.
    ''' </summary>
    Private _Messenger As ixnoviaUniversal.Messenger = Nothing
    ''' <summary>
    ''' Load runs its setup only while this is False.
    ''' </summary>
    Private _HasShown As Boolean = False

    ''' <summary>
    ''' Set once Init has succeeded; FormClosing saves only when it is True, so a failed start never
    ''' writes back data.
    ''' </summary>
    Private _Isinitialized As Boolean = False
    ''' <summary>
    ''' Passed into the period dialog and replaced after each OK, so the dialog reopens with the
    ''' last chosen period; before the first run both hold the default Date.
    ''' </summary>
    Private _DateFrom As Date
    Private _DateTo As Date
    ''' <summary>
    ''' Never assigned, so it keeps the default Date and serves as the "no end date" marker for the
    ''' period dialog's result.
    ''' </summary>
    Private _ZeroDate As Date
    Private _CellHasBeenEdited As Boolean = False
    Private _DoValidateEvents As Boolean = False

    'erweitertes IBAN Format
    Private _IBANRegex As Regex = New Regex(
    "[A-Z]{2}\d{2}\ (?:\d{4}\ ){3}\d{4}(?:\ \d{2}$)?",
    RegexOptions.IgnoreCase Or
    RegexOptions.Compiled Or
    RegexOptions.IgnorePatternWhitespace)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Runs after InitializeComponent because it sets images on toolbar buttons the designer
        ' code creates.
        Call InitializeIxnoviaForm()
        ' Add any initialization after the InitializeComponent() call.
        Me.TopLevel = True
        ' Lets the form's KeyPress handler see keys typed while a grid cell has focus, which the
        ' '@' shortcut relies on.
        Me.KeyPreview = True
        CenterToScreen()
    End Sub

    ''' <summary>
    ''' Gives each toolbar button its 32-pixel image, then applies the shared form standards to the
    ''' whole form.
    ''' </summary>
    Private Sub InitializeIxnoviaForm()
        ToolStripButtonConvert.Image = GUI.Resources.Images32.Convert
        ToolStripButtonQuit.Image = GUI.Resources.Images32.Close
        ToolStripButtonDelete.Image = GUI.Resources.Images32.Delete
        ToolStripButtonInfo.Image = GUI.Resources.Images32.Info
        ToolStripButtonHelp.Image = GUI.Resources.Images32.Help

        ToolStripButtonRemoteSupport.Image = GUI.Resources.Images32.RemoteMaintenance

        GUI.WinControls.Controls.IxnoviaStandards.SetIxnoviaStandards(Me, True)
    End Sub

    ''' <summary>
    ''' Reads the converter's DataSet, so it may only run after Init has succeeded.
    ''' </summary>
    Private Sub SetDataBindings()

        With DataGridview1
            ' Only the six columns added below are shown; each is tied to its table column by
            ' DataPropertyName.
            .AutoGenerateColumns = False
            ' The sort puts new accounts first, then orders by master account number. CurrentRows
            ' hides rows marked deleted, so a deleted account leaves the grid at once.
            .DataSource = New DataView(_Converter.DataSet.tabBankAccounts, "", "IsNew DESC, BankMasterAccountNo", DataViewRowState.CurrentRows)

            .AllowUserToAddRows = False
            ' Deleting is allowed, but each user deletion passes the confirmation in
            ' UserDeletingRow.
            .AllowUserToDeleteRows = True
            .AllowUserToResizeColumns = False

            'Bankverbindungen
            Dim _BankMasterAccNo As New DataGridViewTextBoxColumn
            With _BankMasterAccNo
                .Name = "BankMasterAccountNo"
                .DataPropertyName = "BankMasterAccountNo"
                .HeaderText = "Stamm-" & vbNewLine & "Konto-Nr."

                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 100
                ' All columns are read-only except IsToConvert, which is the only value the user
                ' edits here.
                .ReadOnly = True
            End With
            DataGridview1.Columns.Add(_BankMasterAccNo)

            Dim _BankAccNo As New DataGridViewTextBoxColumn
            With _BankAccNo
                .Name = "BankAccountNo"
                .DataPropertyName = "BankAccountNo"
                .HeaderText = "Konto-Nr."

                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 100
                .ReadOnly = True
            End With
            DataGridview1.Columns.Add(_BankAccNo)

            Dim _BankZipCode As New DataGridViewTextBoxColumn
            With _BankZipCode
                .Name = "BankZIPCode"
                .DataPropertyName = "BankZIPCode"
                .HeaderText = "BLZ"

                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .ReadOnly = True
                .Width = 110
            End With
            DataGridview1.Columns.Add(_BankZipCode)

            Dim _BankAccountName As New DataGridViewTextBoxColumn
            With _BankAccountName
                .Name = "BankAccountName"
                .DataPropertyName = "BankAccountName"
                .HeaderText = "Konto-Bezeichnung"

                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .ReadOnly = True
                .Width = 440
            End With
            DataGridview1.Columns.Add(_BankAccountName)

            Dim _IsToConvert As New DataGridViewCheckBoxColumn
            With _IsToConvert
                .Name = "IsToConvert"
                .DataPropertyName = "IsToConvert"
                .HeaderText = "Nach" & vbNewLine & "Addison:Akte" & vbNewLine & "übernehmen"

                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .FlatStyle = FlatStyle.Flat
                .ReadOnly = False
                .Width = 90
            End With
            DataGridview1.Columns.Add(_IsToConvert)

            Dim _IsNew As New DataGridViewCheckBoxColumn
            With _IsNew
                .Name = "IsNew"
                .DataPropertyName = "IsNew"
                .HeaderText = "Konto ist neu"

                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .FlatStyle = FlatStyle.Flat
                .ReadOnly = True
                .Width = 90
            End With
            DataGridview1.Columns.Add(_IsNew)

        End With
    End Sub

    ''' <summary>
    ''' If Init throws, the specific exception type picks the message shown and the window closes.
    ''' Because _Isinitialized is still False then, nothing is saved.
    ''' </summary>
    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If _HasShown = False Then
            _Converter = New Converter
            _Messenger = _Converter.Messenger
            Me.Text = _Converter.ProductName
            Try
                _Converter.Init()
                ' The splash is modal, so Load waits here until it closes; 1 is passed as its
                ' auto-close seconds.
                ShowSplash(1)

                If _Converter.DataBaseCreated Then
                    _Messenger.Message(5).Show()
                End If

                _Isinitialized = True
                Call SetDataBindings()
                _DoValidateEvents = True
            Catch ex As Exception
                ' Marks that one of the two known exceptions was already reported, so the generic
                ' message with stack trace appears only for other errors.
                Dim killit As Boolean = False
                If TypeOf ex Is Converter.ConverterInitFailedException Then
                    killit = True
                    MsgBox("Fehler beim initialisieren des Konverters." & vbNewLine & _
                           "Der Konverter kann nicht gestartet werden!" & vbNewLine & vbNewLine & _
                           "Details" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Schwerer Fehler")
                End If
                If TypeOf ex Is Converter.ConverterInitUserAbortedException Then
                    killit = True
                    MsgBox("Abbruch durch Benutzer!", MsgBoxStyle.Exclamation, "Meldung")
                End If

                If killit = False Then
                    MsgBox("Fehler beim initialisieren der Anwendung." & vbNewLine & _
                           "Der Konverter kann nicht gestartet werden!" & vbNewLine & vbNewLine & _
                           "Details" & vbNewLine & ex.Message & vbNewLine & _
                           ex.StackTrace, MsgBoxStyle.Critical, "Schwerer Fehler")
                End If
                ' Closing from Load ends the start-up.
                Me.Close()
            End Try

        End If

    End Sub

    Private Sub DataGridview1_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridview1.DataError
        ' Bad cell values are dropped silently instead of raising the grid's default error dialog.
        e.Cancel = True
    End Sub

    Private Sub DataGridview1_MouseWheel(sender As Object, e As MouseEventArgs) Handles DataGridview1.MouseWheel

        ' Turning the wheel while a cell is being edited takes the cell out of edit mode first.
        With DataGridview1
            If .CurrentCell IsNot Nothing Then
                If .CurrentCell.IsInEditMode Then
                    .EndEdit()
                    .CancelEdit()
                End If
            End If
        End With
    End Sub

    Private Sub DataGridview1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridview1.RowHeaderMouseClick
        ' Any error here is swallowed, so clicking a row header never shows one.
        Try
            DataGridview1.AcceptChanges()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGridview1_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles DataGridview1.UserDeletingRow
        '15:23 25.06.2024 **** Hier werden keine tiefenhydierarchischen hängenden Einträge berücksichtigt, da aktuell nicht benötigt
        If e.Row IsNot Nothing Then
            ' Any answer other than Yes cancels the deletion. The delete button calls this handler
            ' directly, so both paths share the prompt.
            If _Messenger.Message(12).Show() <> vbYes Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each stage sets ok to False on cancel or error, and later stages check it, so the first
    ''' failure or cancel ends the whole run.
    ''' </summary>
    Private Sub ToolStripButtonConvert_Click(sender As Object, e As EventArgs) Handles ToolStripButtonConvert.Click
        Dim ok As Boolean = True
        Dim defPath As String = ""
        Dim selectedPath As String = ""

        Dim frmFile As OpenFileDialog = New OpenFileDialog

        'Überprüfen, ob alle aktiven Sachbearbeiter die Buchungsart AB enthalten
        Dim buchungsartennichtzugewiesen As Integer = _Converter.GetUnmappedOrderTypes
        ' With, say, 3 unmapped order types, message 19 shows "3"; only an OK answer lets the
        ' conversion go on.
        If buchungsartennichtzugewiesen > 0 Then
            If _Messenger.Message(19).Show(buchungsartennichtzugewiesen.ToString) <> MsgBoxResult.Ok Then
                ok = False
            End If
        End If

        If ok Then
            defPath = _Converter.GeneralSettingsRow.LastImportPath
            ' The remembered folder is used only if it still exists; otherwise the dialog opens
            ' with no initial directory.
            If defPath.Length > 0 Then
                If System.IO.Directory.Exists(defPath) = False Then
                    defPath = ""
                End If
            End If

            With frmFile
                .Title = "Bitte VR-Networld-Datei auswählen"
                .InitialDirectory = defPath
                .Filter = "Text Dateien (*.txt)|*.txt|CSV-Dateien (*.csv)|*.csv|Alle-Dateien (*.*)|*.*"
                ' FilterIndex is 1-based, so 2 preselects the CSV filter.
                .FilterIndex = 2
                .CheckFileExists = True

                Try
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        selectedPath = .FileName

                        'Umsatzdatei einlesen
                        _Converter.Read(selectedPath)
                    Else
                        ok = False
                    End If
                Catch ex As Exception
                    ' Covers failures from the dialog and from Read alike, reporting them with
                    ' message 7.
                    ok = False
                    _Messenger.Message(7).Show(ex.Message)
                End Try
                .Dispose()
            End With

        End If

        If ok Then
            ' The dialog receives the converter as well as the current dates.
            Dim frmP As dlgPeriod = New dlgPeriod(_DateFrom, _DateTo, _Converter)
            If frmP.ShowDialog = Windows.Forms.DialogResult.OK Then
                _DateFrom = frmP.DateFrom
                _DateTo = frmP.DateTo
                ' An end date left at the default Date means no end, so it is widened to the
                ' latest representable day before Write.
                If _DateTo = _ZeroDate Then
                    ' The literal is a German date and is parsed as one, whatever the current
                    ' culture.
                    _DateTo = Convert.ToDateTime("31.12.9999", Globalization.CultureInfo.GetCultureInfo("de-DE"))
                End If
            Else
                ok = False
            End If
            frmP.Dispose()

        End If

        If ok Then

            ' The output is always named Umsatz.txt and placed in the folder part that
            ' SplitFileName returns for the chosen file, joined with a backslash.
            Dim resSplitFull As ixnoviaUniversal.Files.SplitFileNameResult = ixnoviaUniversal.Files.SplitFileName(frmFile.FileName)
            Dim dataOutputFile As String = resSplitFull.Path & "\" & "Umsatz.txt"

            'Zieldatei schreiben
            Try
                Dim writeres As Converter.WriteResult = _Converter.Write(dataOutputFile, _DateFrom, _DateTo)

                ' The import folder is remembered only when Write succeeded, since an exception
                ' skips this block.
                With _Converter.GeneralSettingsRow
                    .LastImportPath = resSplitFull.Path
                    .AcceptChanges()
                End With

                ' Exactly one message follows. 0 lines gives message 13. For 250 lines and 0 new
                ' accounts, message 14 shows "250" and the path. For 250 lines and 3 new accounts,
                ' message 15 adds "3".
                If writeres.WritenLines = 0 Then
                    _Messenger.Message(13).Show()
                End If

                If writeres.WritenLines > 0 Then
                    If writeres.NewAccounts = 0 Then
                        _Messenger.Message(14).Show(writeres.WritenLines.ToString, dataOutputFile)
                    End If
                    If writeres.NewAccounts > 0 Then
                        _Messenger.Message(15).Show(writeres.WritenLines.ToString, dataOutputFile, writeres.NewAccounts.ToString)
                    End If
                End If

            Catch ex As Exception
                _Messenger.Message(8).Show(ex.Message)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Reuses the user-deletion confirmation, then deletes the underlying data row so the DataView
    ''' drops it. With no current row the exception is swallowed and nothing happens.
    ''' </summary>
    Private Sub ToolStripButtonDeleteRow_Click(sender As Object, e As EventArgs) Handles ToolStripButtonDelete.Click
        Dim index As Integer = -1

        Try
            ' Discards any pending cell edit before the current row is read.
            DataGridview1.CancelEdit()
            DataGridview1.CommitEdit(DataGridViewDataErrorContexts.Commit)

            index = DataGridview1.CurrentRow.Index
            Dim he As DataGridViewRowCancelEventArgs = New DataGridViewRowCancelEventArgs(DataGridview1.CurrentRow)
            he.Cancel = False

            DataGridview1_UserDeletingRow(DataGridview1, he)

            If he.Cancel = False Then
                ' Deletes only if the current row is still the one that was confirmed after the
                ' prompt closed.
                If DataGridview1.CurrentRow.Index = index Then
                    'Nur wenn die Zeile noch existiert und noch nicht entfernt wurde!
                    ' Deleted through the bound row; Mono's grid would drop only its own row and keep the account.
                    CType(DataGridview1.CurrentRow.DataBoundItem, DataRowView).Delete()
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripButtonQuit_Click(sender As Object, e As EventArgs) Handles ToolStripButtonQuit.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButtonInfo_Click(sender As Object, e As EventArgs) Handles ToolStripButtonInfo.Click
        ShowSplash(0)
    End Sub

    ''' <summary>
    ''' The cursor is reset on both paths. The message is guarded because this button can be used
    ''' even when Load failed before a messenger existed.
    ''' </summary>
    Private Sub ToolStripButtonRemoteSupport_Click(sender As Object, e As EventArgs) Handles ToolStripButtonRemoteSupport.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            System.Diagnostics.Process.Start("https://get.teamviewer.com/vendor")
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            If _Messenger IsNot Nothing Then
                _Messenger.Message(155).Show(ex.Message)
            End If
        End Try
    End Sub

    Private Sub ToolStripButtonHelp_Click(sender As Object, e As EventArgs) Handles ToolStripButtonHelp.Click
        Try
            ' Opens the help page with the system's default handler; failures are reported with
            ' message 16.
            System.Diagnostics.Process.Start("https://manuals.example/DK10501-6")
        Catch ex As Exception
            _Messenger.Message(16).Show(ex.Message)
        End Try
    End Sub

    Private Sub frmMain_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' The password dialog repeats only after a wrong password. Cancelling or a correct
        ' password ends the loop, and a correct one first opens the internal-functions window with
        ' the same converter.
        If e.KeyChar = "@" Then
            'Geheimer Imperatormodus aktiviert
            Dim frm As GUI.WinControls.GetPasswordDialog.GetPasswordDialog = New GUI.WinControls.GetPasswordDialog.GetPasswordDialog("Imperatormodus", "Passwort interner Bereich")
            Dim askAgain As Boolean = True
            Do While askAgain
                askAgain = False
                frm.ShowDialog()
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    If Not _Converter.IsImperatorPassword(frm.Password) Then
                        'Messageausgabe dass Passwort ungültig
                        _Messenger.Message(6).Show()
                        askAgain = True
                    Else
                        Dim frmInt As frmInternalFunctions = New frmInternalFunctions(_Converter)
                        frmInt.ShowDialog()
                        frmInt.Close()
                        frmInt.Dispose()
                    End If
                End If
            Loop
            frm.Close()
            frm.Dispose()
            e.Handled = True  'unterdrücken, da sonst ein Ton ausgegeben wird, der beim nächsten Ereignis wieder mit Open ins Feld übergeben wird
        End If

    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Nothing is saved when start-up failed. Validation events are switched off before the
        ' grid's pending changes are accepted and the converter saves.
        If _Isinitialized Then
            _DoValidateEvents = False
            ' Commits a pending grid edit, such as a just-clicked IsToConvert box, so it is saved too.
            DataGridview1.AcceptChanges()
            _Converter.Save(False)
        End If
    End Sub

    ''' <summary>
    ''' Called with 1 from Load and 0 from the Info button. Product name, serial number, program and
    ''' database versions and the data path all come from the converter, so it must already exist.
    ''' </summary>
    Private Sub ShowSplash(ByVal autoCloseSeconds As Integer)
        Dim info As System.Text.StringBuilder = New System.Text.StringBuilder
        info.Append("Dieses Produkt verwendet die Softwarekomponenten:" & vbNewLine)
        info.Append("SharpZipLib (https://github.com/icsharpcode/SharpZipLib)," & vbNewLine)

        Dim splashFrm As GUI.SplashScreen.SplashForm = New GUI.SplashScreen.SplashForm(
        _Converter.ProductName,
        _Converter.SerialNo,
        _Converter.Programversion,
        _Converter.DataBaseVersion,
        info.ToString,
        autoCloseSeconds, "", _Converter.DataPath)
        ' Shown modally with this form as owner.
        splashFrm.ShowDialog(Me)
    End Sub
End Class
