''' <summary>
''' Checks the internal area. The '@' key on the main window asks for a password and, given the
''' right one, opens frmInternalFunctions. That window's buttons refill the order-type mapping and
''' recompute master account numbers, and its table browser lists the data set's tables. Callbacks
''' passed to TestDataFolder.OnEveryWindow fill, confirm or close each prompt, message box and
''' window as it appears, and are disposed once the action under test returns.
''' </summary>
Public Class InternalAreaTests

    <Fact>
    Public Sub AtSignAsksThePasswordAgainAfterAWrongOneAndTheRightOneOpensTheInternalFunctions()
        Using data As New TestDataFolder
            Dim main = TestDataFolder.StartMainWindow()

            ' A wrong password first, then the right one; once the queue is empty, the callback
            ' leaves any further prompt untouched.
            Dim attempts As New Queue(Of String)({"falsch", "leguan))"})
            Dim internalTitle As String = Nothing
            Dim watch = TestDataFolder.OnEveryWindow(
                Sub(f)
                    Dim dialog = TryCast(f, GUI.WinControls.GetPasswordDialog.GetPasswordDialog)
                    If dialog IsNot Nothing AndAlso attempts.Count > 0 Then
                        dialog.Controls.OfType(Of TextBox).Single.Text = attempts.Dequeue
                        CType(dialog.AcceptButton, Button).PerformClick()
                    ElseIf TypeOf f Is frmInternalFunctions Then
                        internalTitle = f.Text
                        ' The title is kept for the assert, and the window is closed at once.
                        f.Close()
                    End If
                End Sub)
            ' The '@' key as the form sees it first (KeyPreview).
            GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(main, {New KeyPressEventArgs("@"c)})
            watch.Dispose()

            Assert.Equal("Interne Funktionen", internalTitle)
            ' Exactly two messages: the new-database notice, then one invalid-password notice. The
            ' right password shows none.
            Assert.Equal({"Es wurde eine neue Datenbank angelegt.", "Das Passwort ist ungültig."}, ixnoviaUniversal.Messenger.ShownTexts)
            main.Close()

            ' The program file does not hold the password as text.
            Dim asBytes = Text.Encoding.GetEncoding(28591)
            ' Code page 28591 maps every byte to one character, so the assembly's raw bytes become
            ' searchable text. The password is looked for as UTF-16 bytes, the form .NET uses to
            ' store string literals.
            Assert.DoesNotContain(asBytes.GetString(Text.Encoding.Unicode.GetBytes("leguan))")),
                                  asBytes.GetString(File.ReadAllBytes(GetType(Converter).Assembly.Location)))
        End Using
    End Sub

    <Fact>
    Public Sub InternalFunctionsRefillTheMappingRepeatablyAndRecomputeMasterAccountNumbers()
        Using data As New TestDataFolder
            Dim converter = data.StartConverter()
            Dim mapping = converter.DataSet.tabOrderTypeMapping
            ' The mapping's size right after creation, which each refill must return to.
            Dim freshCount = mapping.Count
            ' An entry of the kind added for an unknown order type; the refill must remove it.
            mapping.AddtabOrderTypeMappingRow("BARGELD AUTOMAT", "999")
            converter.DataSet.tabBankAccounts.AddtabBankAccountsRow("50010060", "0012345678", "Giro", True, False, 0)
            ' Both accounts have master number 0, so the test button must compute them.
            converter.DataSet.tabBankAccounts.AddtabBankAccountsRow("50010060", "123", "Kasse", True, False, 0)

            Using internal As New frmInternalFunctions(converter)
                internal.Show()
                Dim confirmations = 0
                Dim watch = TestDataFolder.OnEveryWindow(Sub(f)
                                                             If f.GetType.Name = "MessageBoxForm" Then
                                                                 confirmations += 1
                                                                 f.Close()
                                                             End If
                                                         End Sub)
                internal.ButtonAddTextKeys.PerformClick()
                ' Clicked twice to show that the refill can be repeated; each click is confirmed
                ' by one message box, which the callback closes.
                internal.ButtonAddTextKeys.PerformClick()
                watch.Dispose()

                Assert.Equal(2, confirmations)
                Assert.Equal(freshCount, mapping.Count)
                Assert.Equal(freshCount, mapping.Select(Function(m) m.Auftragsart).Distinct.Count)
                ' Same count as fresh, no duplicate order type and the added entry gone: the
                ' refill replaces the mapping rather than adding to it.
                Assert.Empty(mapping.Where(Function(m) m.Auftragsart = "BARGELD AUTOMAT"))

                internal.ButtonTest.PerformClick()
                ' The last five digits of 0012345678 give 45678, and 123, being shorter than five
                ' digits, stays 123.
                Assert.Equal({45678, 123}, converter.DataSet.tabBankAccounts.Select(Function(a) a.BankMasterAccountNo))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TableBrowserListsEveryTableSortedAndShowsTheChosenOne()
        Using data As New TestDataFolder
            Dim converter = data.StartConverter()
            converter.DataSet.tabBankAccounts.AddtabBankAccountsRow("50010060", "0012345678", "Giro", True, False, 45678)

            Using internal As New frmInternalFunctions(converter)
                internal.Show()
                Dim listed As String() = Nothing
                Dim shownRows = -1
                Dim watch = TestDataFolder.OnEveryWindow(Sub(f)
                                                             Dim browser = TryCast(f, frmInternalTables)
                                                             If browser IsNot Nothing Then
                                                                 listed = browser.cbxTables.Items.Cast(Of String).ToArray
                                                                 browser.cbxTables.SelectedItem = "tabBankAccounts"
                                                                 ' Counts data rows only; the grid's new-row
                                                                 ' placeholder is left out.
                                                                 shownRows = browser.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
                                                                 browser.Close()
                                                             End If
                                                         End Sub)
                internal.ButtonDataSet.PerformClick()
                watch.Dispose()

                ' All five tables of the data set, in alphabetical order.
                Assert.Equal({"tabBankAccounts", "tabDataBaseVersion", "tabGeneralSettings", "tabOrderTypeMapping", "tabVRNetWorld"}, listed)
                Assert.Equal(1, shownRows)
            End Using
        End Using
    End Sub

End Class
