''' <summary>
''' Checks the Converter end to end: it reads a bank CSV export into tabVRNetWorld and writes the
''' bookings in a date range to Umsatz.txt, one backslash-separated line each, in code page 1252.
''' Each test works in its own TestDataFolder and builds the export from Booking records with
''' WriteExport. It then calls Read and Write directly, or drives the main window and dlgPeriod. A
''' callback handed to OnEveryWindow fills and confirms each window as it appears, and the texts
''' shown through Messenger are checked in ShownTexts. Date handling is repeated under
''' InMonthFirstCulture, where day.month.year text must still be read the same way.
''' </summary>
Public Class ConvertTests

    ''' <summary>
    ''' Ten-digit account numbers; the tests expect their last five digits as master account
    ''' numbers, so 0012345678 gives 45678.
    ''' </summary>
    Private Const Giro As String = "0012345678"
    Private Const Tagesgeld As String = "0098765432"

    ''' <summary>
    ''' Reads the export, writes Umsatz.txt into the export's folder and returns its lines. A
    ''' dateFrom left out is Nothing, which for a Date is 1.1.0001, so with the default dateTo every
    ''' booking is in range.
    ''' </summary>
    Private Shared Function ConvertExport(ByVal converter As Converter, ByVal exportFile As String,
                                    Optional ByVal dateFrom As Date = Nothing, Optional ByVal dateTo As Date = #12/31/9999#) As String()
        converter.Read(exportFile)
        Dim umsatz = Path.Combine(Path.GetDirectoryName(exportFile), "Umsatz.txt")
        converter.Write(umsatz, dateFrom, dateTo)
        ' With no file the result is an empty array, so a test expecting nothing must first delete
        ' an Umsatz.txt left by an earlier call.
        Return If(File.Exists(umsatz), File.ReadAllLines(umsatz, Text.Encoding.GetEncoding(1252)), {})
    End Function

    <Fact>
    Public Sub ExportFileWithTwoAccountsBecomesUmsatzTxt()
        Using data As New TestDataFolder
            Dim converter = data.StartConverter()
            ' A fresh database counts 7 unmapped order types; the unknown-type test below expects
            ' 8 after one new type.
            Assert.Equal(7, converter.GetUnmappedOrderTypes)
            Dim export = data.WriteExport(
                TestDataFolder.Booking("Giro", Giro, "02.01.2024", "Miete März", "SEPA-Überweisung (Online)", "-500,00"),
                TestDataFolder.Booking("Tagesgeld", Tagesgeld, "03.01.2024", "Zinsen", "Zinsen", "1,23"),
                TestDataFolder.Booking("Giro", Giro, "15.01.2024", "Gehalt", "Lohn-, Gehalts-, Rentengutschrift", "2000,00"))

            converter.Read(export)
            Dim result = converter.Write(Path.Combine(data.Folder, "Umsatz.txt"), Nothing, #12/31/9999#)

            ' Three bookings give three lines, and the two distinct account numbers give two new
            ' accounts.
            Assert.Equal(3, result.WritenLines)
            Assert.Equal(2, result.NewAccounts)
            ' Lines are grouped by account number, then ordered by date, so the Tagesgeld booking
            ' of 03.01 comes last although it was second in the file. Field 33 holds the text key
            ' of the order type: 017, 053 and 814 here.
            Assert.Equal({"50010060\0012345678\\02.01.2024\\Miete März\Buchung\\\\-500,00\\\02.01.2024" & New String("\"c, 16) & "Gegenseite\\60050101\999888\017\",
                          "50010060\0012345678\\15.01.2024\\Gehalt\Buchung\\\\2000,00\\\15.01.2024" & New String("\"c, 16) & "Gegenseite\\60050101\999888\053\",
                          "50010060\0098765432\\03.01.2024\\Zinsen\Buchung\\\\1,23\\\03.01.2024" & New String("\"c, 16) & "Gegenseite\\60050101\999888\814\"},
                         File.ReadAllLines(Path.Combine(data.Folder, "Umsatz.txt"), Text.Encoding.GetEncoding(1252)))

            Dim accounts = converter.DataSet.tabBankAccounts.OrderBy(Function(a) a.BankAccountNo).ToList
            Assert.Equal({"Giro", "Tagesgeld"}, accounts.Select(Function(a) a.BankAccountName))
            Assert.Equal({45678, 65432}, accounts.Select(Function(a) a.BankMasterAccountNo))
            ' Accounts created during Write are marked both to convert and as new.
            Assert.All(accounts, Sub(a) Assert.True(a.IsToConvert AndAlso a.IsNew))
        End Using
    End Sub

    <Fact>
    Public Sub ConvertButtonLeadsThroughTheFileAndPeriodDialogsAndClosesThemAfterUse()
        Using data As New TestDataFolder
            Dim export = data.WriteExport(TestDataFolder.Booking("Giro", Giro, "02.01.2024", "Miete", "Zinsen", "-500,00"),
                                          TestDataFolder.Booking("Giro", Giro, "02.03.2024", "Miete", "Zinsen", "-500,00"))
            ' The file dialog opens in the folder of an earlier import, not in Mono's last folder,
            ' which a previous run may have deleted.
            Dim earlier = data.StartConverter()
            earlier.GeneralSettingsRow.LastImportPath = data.Folder
            ' Saved so the import path is stored before the main window is started.
            earlier.Save(False)
            Dim main = TestDataFolder.StartMainWindow()
            ' Stays Nothing until the period dialog first appears, which lets the callback tell
            ' the first showing from later ones.
            Dim period As dlgPeriod = Nothing
            ' The callback captures this variable, so emptying it below changes what the second
            ' run types.
            Dim dateTo = "31.01.2024"
            Dim watch = TestDataFolder.OnEveryWindow(
                Sub(f)
                    ' The file dialog is matched by its type name; its file name box is the one
                    ' combo box with empty text.
                    If f.GetType.Name = "DialogForm" Then
                        f.Controls.OfType(Of ComboBox).Single(Function(c) c.Text = "").Text = export
                        f.Controls.OfType(Of Button).Single(Function(b) b.Text = "Open").PerformClick()
                    ElseIf TypeOf f Is dlgPeriod Then
                        ' First an invalid date (message 10), then the corrected range.
                        Dim dialog = CType(f, dlgPeriod)
                        dialog.TextBoxDateFrom.Text = If(period Is Nothing, "32.01.2024", "01.01.2024")
                        dialog.TextBoxDateTo.Text = dateTo
                        period = dialog
                        period.OK_Button.PerformClick()
                    End If
                End Sub)
            ' One click runs the whole chain: file dialog, period dialog, conversion and result
            ' message.
            main.ToolStripButtonConvert.PerformClick()

            Dim umsatz = Path.Combine(data.Folder, "Umsatz.txt")
            ' Only the 02.01.2024 booking lies in 01.01.2024 to 31.01.2024; the one of 02.03.2024
            ' is left out.
            Assert.Single(File.ReadAllLines(umsatz))
            ' Skip(1) leaves out the message shown first; the result message reports 1 line and 1
            ' new account.
            Assert.Equal({"""Datum von"" ist kein gültiges Datum.",
                          "Es wurden 1 Zeilen in die Datei" & vbLf & data.Folder & "\Umsatz.txt" & vbLf & "geschrieben." & vbLf & vbLf &
                          "Es wurden 1 neue Bankverbindungen angelegt. Bitte prüfen Sie diese in der Liste."},
                         ixnoviaUniversal.Messenger.ShownTexts.Skip(1))
            Assert.True(period.IsDisposed)

            ' An empty "Datum bis" runs to 31.12.9999, under a month-first culture too.
            dateTo = ""
            TestDataFolder.InMonthFirstCulture(Sub() main.ToolStripButtonConvert.PerformClick())
            ' Removed before closing, so the callback no longer acts on windows that open later.
            watch.Dispose()
            ' 2 lines rather than 1 + 2 = 3, so the second run replaces Umsatz.txt instead of
            ' appending to it.
            Assert.Equal(2, File.ReadAllLines(umsatz).Length)
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub HeaderMustBeOneOfTheTwoAcceptedLines()
        Using data As New TestDataFolder
            Dim converter = data.StartConverter()
            Dim export = data.WriteExport(TestDataFolder.Booking("Giro", Giro, "02.01.2024", "Miete", "Zinsen", "1,00"))

            Dim lines = File.ReadAllLines(export, Text.Encoding.GetEncoding(1252))
            ' Uses the other accepted wording of the counterparty columns; the file is still read,
            ' giving one row.
            lines(0) = lines(0).Replace("Zahlungspflichtiger/-empfänger;ZP/ZE Bankleitzahl;ZP/ZE Konto", "Zahler/Empfänger;Zahler/Empfänger Bankleitzahl;Zahler/Empfänger Konto")
            File.WriteAllLines(export, lines, Text.Encoding.GetEncoding(1252))
            converter.Read(export)
            Assert.Equal(1, converter.DataSet.tabVRNetWorld.Count)

            lines(0) = lines(0).Replace("Betrag;Datum", "Datum;Betrag")
            File.WriteAllLines(export, lines, Text.Encoding.GetEncoding(1252))
            Dim refused = Assert.Throws(Of ApplicationException)(Sub() converter.Read(export))
            Assert.StartsWith("Fehler beim Einlesen in Zeile 1:", refused.Message)
        End Using
    End Sub

    <Fact>
    Public Sub RecordsSplitOverLinesAreJoinedAndTooManyFieldsOrBadDatesStopWithTheLineNumber()
        Using data As New TestDataFolder
            Dim converter = data.StartConverter()
            Dim record = TestDataFolder.Booking("Giro", Giro, "02.01.2024", "Miete", "Zinsen", "1,00")
            ' The split falls just after "Mie", inside the purpose field, so the record spans two
            ' lines of the file and must be joined back into one booking.
            Dim split = record.IndexOf("Miete") + "Mie".Length

            converter.Read(data.WriteExport(record.Substring(0, split), record.Substring(split)))
            Assert.Equal("Miete", converter.DataSet.tabVRNetWorld.Single.Verwendungszweck)

            Dim tooMany = Assert.Throws(Of ApplicationException)(Sub() converter.Read(data.WriteExport(record, record & ";zuviel")))
            Assert.StartsWith("Fehler beim Einlesen in Zeile 3:", tooMany.Message)

            Dim badDate = Assert.Throws(Of ApplicationException)(Sub() converter.Read(data.WriteExport(record.Replace("02.01.2024", "32.01.2024"))))
            Assert.StartsWith("Fehler beim Einlesen in Zeile 2:", badDate.Message)
        End Using
    End Sub

    <Fact>
    Public Sub FileWithOnlyTheHeaderHoldsNoData()
        Using data As New TestDataFolder
            Dim converter = data.StartConverter()
            Dim export = data.WriteExport()
            Dim refused = Assert.Throws(Of ApplicationException)(Sub() converter.Read(export))
            ' A header without records is refused rather than read as an empty import, and the
            ' message names the file.
            Assert.Equal("Die Datei " & export & " enthält keine Daten.", refused.Message)
        End Using
    End Sub

    <Fact>
    Public Sub UnknownOrderTypesGetKey999AreListedOnceAndKeptAfterRestart()
        Using data As New TestDataFolder
            Dim converter = data.StartConverter()
            ' The second order type differs from the first only in case and outer spaces; the
            ' third is Zinsen in lower case.
            Dim lines = ConvertExport(converter, data.WriteExport(
                TestDataFolder.Booking("Giro", Giro, "02.01.2024", "Automat", "Bargeld Automat", "-50,00"),
                TestDataFolder.Booking("Giro", Giro, "03.01.2024", "Automat", " bargeld automat ", "-60,00"),
                TestDataFolder.Booking("Giro", Giro, "04.01.2024", "Zinsen", "zinsen", "1,00")))

            ' Both automat bookings get 999 and lower-case zinsen still gets 814, so order types
            ' are matched trimmed and without regard to case.
            Assert.Equal({"999", "999", "814"}, lines.Select(Function(l) l.Split("\"c)(33)))
            ' The unknown type is listed once, in upper case, although two bookings carry it.
            Assert.Equal({"Folgende Auftragsarten sind unbekannt und erhalten den Textschlüssel 999:" & vbLf & vbLf & "BARGELD AUTOMAT"},
                         ixnoviaUniversal.Messenger.ShownTexts)
            ' The 7 before, plus the one unknown type now held in the mapping, gives 8.
            Assert.Equal(8, converter.GetUnmappedOrderTypes)
            converter.Save(False)

            ' A new Converter on the same folder after Save must still count 8.
            Assert.Equal(8, data.StartConverter().GetUnmappedOrderTypes)
        End Using
    End Sub

    <Fact>
    Public Sub DateRangeIncludesBothEnds()
        Using data As New TestDataFolder
            Dim converter = data.StartConverter()
            Dim export = data.WriteExport(
                TestDataFolder.Booking("Giro", Giro, "01.01.2024", "vorher", "Zinsen", "1,00"),
                TestDataFolder.Booking("Giro", Giro, "02.01.2024", "erster", "Zinsen", "2,00"),
                TestDataFolder.Booking("Giro", Giro, "31.01.2024", "letzter", "Zinsen", "3,00"),
                TestDataFolder.Booking("Giro", Giro, "01.02.2024", "nachher", "Zinsen", "4,00"))

            ' Both limits are inclusive: 02.01 and 31.01 are written, 01.01 and 01.02 are not.
            ' Field 5 is the purpose text.
            Dim lines = ConvertExport(converter, export, #1/2/2024#, #1/31/2024#)
            Assert.Equal({"erster", "letzter"}, lines.Select(Function(l) l.Split("\"c)(5)))

            ' The bank's dates are read as day.month.year under a month-first culture too.
            TestDataFolder.InMonthFirstCulture(Sub() lines = ConvertExport(converter, export, #1/2/2024#, #1/31/2024#))
            Assert.Equal({"erster", "letzter"}, lines.Select(Function(l) l.Split("\"c)(5)))

            ' Nothing in range: no file is written.
            File.Delete(Path.Combine(data.Folder, "Umsatz.txt"))
            ' March holds no booking, so no file is written and the helper returns an empty array.
            Assert.Empty(ConvertExport(converter, export, #3/1/2024#, #3/31/2024#))
        End Using
    End Sub

    <Fact>
    Public Sub SwitchedOffAccountIsLeftOutAndABookingOnTwoAccountsIsKeptOnTheFirst()
        Using data As New TestDataFolder
            Dim converter = data.StartConverter()
            ' The same transfer goes into the file twice: first on Tagesgeld and, after the
            ' Replace, again on Giro.
            Dim transfer = TestDataFolder.Booking("Tagesgeld", Tagesgeld, "05.01.2024", "Umbuchung", "Übertrag", "100,00")
            Dim export = data.WriteExport(
                transfer,
                TestDataFolder.Booking("Giro", Giro, "02.01.2024", "Miete", "Zinsen", "1,00"),
                transfer.Replace("Tagesgeld;50010060;" & Tagesgeld, "Giro;50010060;" & Giro))

            Dim lines = ConvertExport(converter, export)
            ' The transfer appears once, on Tagesgeld, where it came first in the file. Fields 1
            ' and 5 are the account number and the purpose.
            Assert.Equal({"0012345678 Miete", "0098765432 Umbuchung"}, lines.Select(Function(l) l.Split("\"c)(1) & " " & l.Split("\"c)(5)))

            ' With Tagesgeld switched off, its bookings are left out and the Giro copy of the
            ' transfer is written instead.
            converter.DataSet.tabBankAccounts.Single(Function(a) a.BankAccountNo = Tagesgeld).IsToConvert = False
            lines = ConvertExport(converter, export)
            Assert.Equal({"0012345678 Miete", "0012345678 Umbuchung"}, lines.Select(Function(l) l.Split("\"c)(1) & " " & l.Split("\"c)(5)))
        End Using
    End Sub

    <Fact>
    Public Sub StoredAccountWithABlankNameTakesTheImportedName()
        Using data As New TestDataFolder
            Dim converter = data.StartConverter()
            converter.DataSet.tabBankAccounts.AddtabBankAccountsRow("50010060", Giro, "", True, False, 45678)

            converter.Read(data.WriteExport(TestDataFolder.Booking("Giro", Giro, "02.01.2024", "Miete", "Zinsen", "1,00")))
            Dim written = converter.Write(Path.Combine(data.Folder, "Umsatz.txt"), Nothing, #12/31/9999#)

            ' The import matches the stored account, so none is counted as new.
            Assert.Equal(0, written.NewAccounts)
            ' The blank stored name is filled from the export.
            Assert.Equal("Giro", converter.DataSet.tabBankAccounts.Single.BankAccountName)
        End Using
    End Sub

    <Fact>
    Public Sub PeriodDialogOpensWithThePreviousDatesAndStaysOpenOnAnInvalidDate()
        Using data As New TestDataFolder
            Dim converter = data.StartConverter()
            Using dialog As New dlgPeriod(#1/2/2024#, #1/31/2024#, converter)
                dialog.Show()
                Assert.Equal({"02.01.2024", "31.01.2024"}, {dialog.TextBoxDateFrom.Text, dialog.TextBoxDateTo.Text})

                dialog.TextBoxDateFrom.Text = "32.01.2024"
                dialog.OK_Button.PerformClick()
                dialog.TextBoxDateFrom.Text = "01.01.2024"
                ' 31.02 does not exist, so Datum bis fails once Datum von is fixed.
                dialog.TextBoxDateTo.Text = "31.02.2024"
                dialog.OK_Button.PerformClick()
                Assert.Equal({"""Datum von"" ist kein gültiges Datum.", """Datum bis"" ist kein gültiges Datum."}, ixnoviaUniversal.Messenger.ShownTexts)
                ' An invalid date keeps the dialog open and leaves DateFrom unset.
                Assert.True(dialog.Visible)
                Assert.Equal(Nothing, dialog.DateFrom)

                dialog.TextBoxDateTo.Text = ""
                dialog.OK_Button.PerformClick()
                Assert.Equal(DialogResult.OK, dialog.DialogResult)
                ' In the dialog an empty Datum bis gives Nothing as DateTo.
                Assert.Equal({#1/1/2024#, Nothing}, {dialog.DateFrom, dialog.DateTo})
            End Using

            ' Under a month-first culture the prefilled dates are still read as day.month.year.
            TestDataFolder.InMonthFirstCulture(
                Sub()
                    Using dialog As New dlgPeriod(#1/2/2024#, #1/31/2024#, converter)
                        dialog.Show()
                        ' Confirming the unchanged text must return the same dates; read month
                        ' first, 31.01.2024 would have month 31.
                        dialog.OK_Button.PerformClick()
                        Assert.Equal({#1/2/2024#, #1/31/2024#}, {dialog.DateFrom, dialog.DateTo})
                    End Using
                End Sub)
        End Using
    End Sub

End Class
