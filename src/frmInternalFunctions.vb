''' <summary>
''' Internal tools form that works directly on the DataSet of the Converter passed to its
''' constructor. One handler rebuilds the order-type to text-key mapping table from a fixed list.
''' Another opens frmInternalTables on the same converter so its tables can be browsed. A third
''' derives each bank account's BankMasterAccountNo from its BankAccountNo. All of them change the
''' converter's shared DataSet in place and commit their edits with AcceptChanges, so no rows are
''' left pending as added or modified.
''' </summary>
Friend Class frmInternalFunctions

    ''' <summary>
    ''' Converter whose DataSet every handler reads and writes; it stays Nothing until the
    ''' constructor assigns it, and any handler run before that would fail on the dereference.
    ''' </summary>
    Private _Converter As Converter = Nothing

    Friend Sub New(ByVal converter As Converter)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Stored before the form can raise any click event, so each handler can rely on the
        ' converter being set.
        Me._Converter = converter

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        CenterToScreen()

    End Sub

#Region "AddTextSchlüssel"
    ''' <summary>
    ''' Replaces the whole content of tabOrderTypeMapping with a fixed list of 47 rows, each pairing
    ''' an upper-cased order type name (Auftragsart) with a three-character text key string. Because
    ''' the table is cleared first, calling this repeatedly always leaves the same 47 rows rather
    ''' than appending duplicates.
    ''' </summary>
    Friend Sub AddTextschlüssel()

        With _Converter.DataSet.tabOrderTypeMapping

            ' Clear drops every existing row. The AcceptChanges that follows commits that state,
            ' so the table starts with no pending changes before the new rows are added.
            .Clear()
            .AcceptChanges()

            Dim newRow As dtsDataBase.tabOrderTypeMappingRow

            newRow = .NewtabOrderTypeMappingRow
            ' Each name is upper-cased before it is stored. Code that matches order types against
            ' this table therefore has to compare using the same casing.
            newRow.Auftragsart = "Abschluß".ToUpper
            ' The key is stored as a string, so leading zeros survive. For example, "083" keeps
            ' its zero, which would be lost if the value were stored as the number 83.
            newRow.Textschluessel = "805"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Auslandsüberweisung".ToUpper
            newRow.Textschluessel = "206"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Auszahlungen".ToUpper
            newRow.Textschluessel = "083"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Dauerauftrag Belastung".ToUpper
            newRow.Textschluessel = "008"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Dauerauftragsgutschrift".ToUpper
            newRow.Textschluessel = "052"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Depotgebühren".ToUpper
            newRow.Textschluessel = "032"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Einzahlungen".ToUpper
            newRow.Textschluessel = "082"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Effekten / Einmallastschrift".ToUpper
            newRow.Textschluessel = "303"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Eurocheque".ToUpper
            newRow.Textschluessel = "011"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "EU-Standardüberweisung".ToUpper
            newRow.Textschluessel = "013"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Gebühren".ToUpper
            newRow.Textschluessel = "808"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Gutschrift beim neutralen Überweisungs-/Zahlscheinvordruck EZÜ".ToUpper
            newRow.Textschluessel = "018"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Kupon/Dividenden".ToUpper
            newRow.Textschluessel = "302"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Lastschrift (Einzugsermächtigungsverfahren)".ToUpper
            newRow.Textschluessel = "005"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Lastschrifteinreichung".ToUpper
            newRow.Textschluessel = "071"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Lohn-, Gehalts-, Rentengutschrift".ToUpper
            newRow.Textschluessel = "053"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Provisionen".ToUpper
            newRow.Textschluessel = "809"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Reisedevisen".ToUpper
            newRow.Textschluessel = "403"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            ' This row and the next share the key "059", so a key does not identify a single order
            ' type.
            newRow.Auftragsart = "Retourenhülle (Gutschrift) für unanbringliche Überweisung, Gutschrift (Rücküberweisung) - DTA -".ToUpper
            newRow.Textschluessel = "059"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            ' Shares "059" with the row above. The mapping is many-to-one from names to keys.
            newRow.Auftragsart = "SEPA-Überweisungsretoure (unanbringliche Überweisung) / Kontonummer fehlerhaft (ungültige IBAN)".ToUpper
            newRow.Textschluessel = "059"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            ' First of seven rows that map to "999". The others are the five SEPA return debit
            ' variants below and the unstructured field-86 entry further down.
            newRow.Auftragsart = "Retourenhülle (Lastschrift) für Einzugspapier, Rücklastschrift aus Datenträgeraustausch, Lastschrift (Rückbelastung) - DTA -".ToUpper
            newRow.Textschluessel = "999"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "SEPA-Lastschrift (Rückbelastung) / Kontonummer fehlerhaft (ungültige IBAN)".ToUpper
            newRow.Textschluessel = "999"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "SEPA-Lastschrift (Rückbelastung) / Konto aufgelöst".ToUpper
            newRow.Textschluessel = "999"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "SEPA-Lastschrift (Rückbelastung) / Sonstige Gründe".ToUpper
            newRow.Textschluessel = "999"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "SEPA-Lastschrift (Rückbelastung) / Lastschriftwiderspruch durch den Zahlungspflichtigen".ToUpper
            newRow.Textschluessel = "999"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "SEPA-Lastschrift (Rückbelastung) / Doppeleinreichung".ToUpper
            newRow.Textschluessel = "999"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "SEPA-Einzelüberweisung".ToUpper
            newRow.Textschluessel = "017"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Scheckeinreichung".ToUpper
            newRow.Textschluessel = "070"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "SEPA-Gutschrift".ToUpper
            newRow.Textschluessel = "051"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "SEPA-Lastschrift".ToUpper
            ' "004" is used by this row and the two following SEPA debit submission rows, giving
            ' three names for one key.
            newRow.Textschluessel = "004"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "SEPA-Sammler Lastschrifteinreichungen".ToUpper
            newRow.Textschluessel = "004"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "SEPA-Lastschrifteinreichung".ToUpper
            newRow.Textschluessel = "004"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "SEPA-Überweisung (Online)".ToUpper
            newRow.Textschluessel = "017"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "SEPA-Sammler Überweisungen".ToUpper
            newRow.Textschluessel = "017"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            ' Fifth entry mapping to "017", after the single SEPA transfer, online transfer and
            ' collector transfer rows; one more follows for the neutral transfer form.
            newRow.Auftragsart = "Sammler".ToUpper
            newRow.Textschluessel = "017"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "sonstige nicht definierte GV-Arten".ToUpper
            newRow.Textschluessel = "835"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Sparbrief".ToUpper
            newRow.Textschluessel = "828"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Storno".ToUpper
            newRow.Textschluessel = "899"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Überweisung öffentlicher Kassen".ToUpper
            newRow.Textschluessel = "056"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Überweisungsauftrag".ToUpper
            newRow.Textschluessel = "020"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Übertrag".ToUpper
            newRow.Textschluessel = "304"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Überweisungsauftrag beim neutralen Überweisungs-/Zahlscheinvordruck mit prüfziffergesicherten Zuordnungsdaten".ToUpper
            newRow.Textschluessel = "017"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Überweisungsgutschrift".ToUpper
            newRow.Textschluessel = "051"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Unstrukturierte Belegung des Mehrzweckfeldes Feld '86'".ToUpper
            newRow.Textschluessel = "999"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Zahlungsanweisung zur Verrechnung".ToUpper
            newRow.Textschluessel = "012"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Zahlungsauftrag".ToUpper
            newRow.Textschluessel = "021"
            .AddtabOrderTypeMappingRow(newRow)

            newRow = .NewtabOrderTypeMappingRow
            newRow.Auftragsart = "Zinsen".ToUpper
            newRow.Textschluessel = "814"
            .AddtabOrderTypeMappingRow(newRow)

            ' Marks all 47 newly added rows as Unchanged. As a result they do not show up as
            ' additions in a later GetChanges or data adapter update.
            .AcceptChanges()

        End With

    End Sub
#End Region

    ''' <summary>
    ''' Opens the table browser modally on the same converter, so it shows the current in-memory
    ''' data, including any mapping rebuilt by this form.
    ''' </summary>
    Private Sub ButtonDataSet_Click(sender As Object, e As EventArgs) Handles ButtonDataSet.Click

        Dim form As New frmInternalTables(Me._Converter)

        ' ShowDialog blocks until the browser is closed. A form shown modally is not disposed
        ' automatically on close, which is why Dispose is called explicitly afterwards.
        form.ShowDialog()
        form.Close()
        form.Dispose()

    End Sub

    ''' <summary>
    ''' Rebuilds the mapping table and then confirms it. The message box appears only if
    ''' AddTextschlüssel returns without an exception.
    ''' </summary>
    Private Sub ButtonAddTextKeys_Click(sender As Object, e As EventArgs) Handles ButtonAddTextKeys.Click

        AddTextschlüssel()

        MsgBox("Textschlüssel wurden befüllt")
    End Sub

    ''' <summary>
    ''' Derives BankMasterAccountNo for every row in tabBankAccounts from the last five characters
    ''' of BankAccountNo, converted to an Int32.
    ''' </summary>
    Private Sub ButtonTest_Click(sender As Object, e As EventArgs) Handles ButtonTest.Click

        ' Rows are changed in place while enumerating. This works because only column values
        ' change, and no rows are added or removed.
        For Each row As dtsDataBase.tabBankAccountsRow In _Converter.DataSet.tabBankAccounts

            ' The number is trimmed, so leading and trailing blanks are not counted as digits.
            If row.BankAccountNo.Trim.Length >= 5 Then
                ' Takes the last five characters of the trimmed number. For example, "1234567890"
                ' has length 10, so Substring(5, 5) gives "67890" and the result is 67890. A tail
                ' of "00042" yields 42, because leading zeros are lost in the conversion. Any
                ' non-digit character in those five positions makes Convert.ToInt32 throw a
                ' FormatException.
                row.BankMasterAccountNo = Convert.ToInt32(row.BankAccountNo.Trim.Substring(row.BankAccountNo.Trim.Length - 5, 5))
                ' Commits the edit immediately, so the row stays Unchanged and the derived value
                ' is not reported as a pending modification.
                row.AcceptChanges()
            Else
                ' Numbers shorter than five characters are converted whole. Convert.ToInt32
                ' accepts surrounding blanks here, so "  123 " becomes 123. An empty or blank-only
                ' number throws a FormatException, and that exception ends the loop for all
                ' remaining rows.
                row.BankMasterAccountNo = Convert.ToInt32(row.BankAccountNo)
                ' Same immediate commit as in the five-character branch, so both paths leave the
                ' row Unchanged.
                row.AcceptChanges()
            End If

        Next

    End Sub
End Class
