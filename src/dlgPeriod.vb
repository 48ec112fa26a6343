''' <summary>
''' A dialog that collects an optional date range as two German day.month.year texts, prefilled from
''' the constructor's dates unless a date is the default Date value. The stored dates are cleared
''' after prefilling, so DateFrom and DateTo hold parsed values only after OK succeeds; otherwise
''' they read as the default Date.
''' </summary>
Friend Class dlgPeriod

    Private MyConverter As Converter = Nothing
    Private MyDateFrom As Date
    Private MyDateTo As Date
    Private ZeroDate As Date

    Friend Sub New(ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Converter As Converter)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        MyConverter = Converter
        MyDateFrom = DateFrom
        MyDateTo = DateTo

        If MyDateFrom <> ZeroDate Then
            TextBoxDateFrom.Text = Format(MyDateFrom, "dd.MM.yyyy")
        End If

        If MyDateTo <> ZeroDate Then
            TextBoxDateTo.Text = Format(MyDateTo, "dd.MM.yyyy")
        End If

        ' The boxes keep the shown values, but an empty box at OK now reads back as the default
        ' Date, meaning no bound.
        MyDateFrom = ZeroDate
        MyDateTo = ZeroDate

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' Parse Dates
        Dim Valid As Boolean = True

        If TextBoxDateFrom.Text.Trim.Length > 0 Then
            ' Read as a German date such as 31.12.2024, whatever the current culture.
            If Not Date.TryParse(TextBoxDateFrom.Text.Trim, Globalization.CultureInfo.GetCultureInfo("de-DE"), Globalization.DateTimeStyles.None, MyDateFrom) Then
                Valid = False
                MyConverter.Messenger.Message(10).Show()
            End If
        End If
        ' Checking Valid skips the second parse after a failed first one, so the user sees at most
        ' one error message.
        If Valid AndAlso TextBoxDateTo.Text.Trim.Length > 0 Then
            If Not Date.TryParse(TextBoxDateTo.Text.Trim, Globalization.CultureInfo.GetCultureInfo("de-DE"), Globalization.DateTimeStyles.None, MyDateTo) Then
                Valid = False
                MyConverter.Messenger.Message(11).Show()
            End If
        End If

        ' Clears both dates, so a From that parsed before To failed is not reported.
        If Not Valid Then
            MyDateFrom = ZeroDate
            MyDateTo = ZeroDate
        End If

        ' On failure the dialog stays open for correction.
        If Valid Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        MyDateFrom = ZeroDate
        MyDateTo = ZeroDate
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Friend ReadOnly Property DateFrom As Date
        Get
            DateFrom = MyDateFrom
        End Get
    End Property

    Friend ReadOnly Property DateTo As Date
        Get
            DateTo = MyDateTo
        End Get
    End Property

End Class
