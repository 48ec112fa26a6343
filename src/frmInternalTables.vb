''' <summary>
''' Browser that shows any table of a data set in a grid, chosen by name from a sorted list.
''' </summary>
Friend Class frmInternalTables

    Private MyConverter As Converter = Nothing
    Private MyDataSet As DataSet = Nothing

    Friend Sub New(ByVal Converter As Converter)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        CenterToScreen()

        ' add refrence
        MyConverter = Converter
        MyDataSet = MyConverter.DataSet

        Dim TableNames As New List(Of String)

        For Each Table As DataTable In MyDataSet.Tables
            TableNames.Add(Table.TableName)
        Next

        TableNames.Sort()
        cbxTables.ComboBox.DataSource = TableNames

    End Sub

    ''' <summary>
    ''' Lets the browser work on any DataSet without a Converter; MyConverter stays Nothing here.
    ''' </summary>
    Friend Sub New(ByVal DataSet As DataSet)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CenterToScreen()
        Me.TopLevel = True

        Dim TableNames As New List(Of String)

        MyDataSet = DataSet

        For Each Table As DataTable In MyDataSet.Tables
            TableNames.Add(Table.TableName)
        Next

        TableNames.Sort()
        cbxTables.ComboBox.DataSource = TableNames

    End Sub

    Private Sub cbxTables_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxTables.SelectedIndexChanged

        ' The names in the list come from the data set's own tables, so this lookup by name finds
        ' an existing table.
        DataGridView1.DataSource = MyDataSet.Tables(cbxTables.SelectedItem.ToString)

    End Sub
End Class
