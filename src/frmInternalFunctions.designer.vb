<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInternalFunctions
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonDataSet = New System.Windows.Forms.Button()
        Me.ButtonAddTextKeys = New System.Windows.Forms.Button()
        Me.ButtonTest = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ButtonDataSet
        '
        Me.ButtonDataSet.Location = New System.Drawing.Point(14, 43)
        Me.ButtonDataSet.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ButtonDataSet.Name = "ButtonDataSet"
        Me.ButtonDataSet.Size = New System.Drawing.Size(241, 35)
        Me.ButtonDataSet.TabIndex = 0
        Me.ButtonDataSet.Text = "DataSet"
        Me.ButtonDataSet.UseVisualStyleBackColor = True
        '
        'ButtonAddTextKeys
        '
        Me.ButtonAddTextKeys.Location = New System.Drawing.Point(13, 84)
        Me.ButtonAddTextKeys.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ButtonAddTextKeys.Name = "ButtonAddTextKeys"
        Me.ButtonAddTextKeys.Size = New System.Drawing.Size(241, 35)
        Me.ButtonAddTextKeys.TabIndex = 1
        Me.ButtonAddTextKeys.Text = "Textschlüsselmapping befüllen"
        Me.ButtonAddTextKeys.UseVisualStyleBackColor = True
        '
        'ButtonTest
        '
        Me.ButtonTest.Location = New System.Drawing.Point(13, 125)
        Me.ButtonTest.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ButtonTest.Name = "ButtonTest"
        Me.ButtonTest.Size = New System.Drawing.Size(241, 35)
        Me.ButtonTest.TabIndex = 2
        Me.ButtonTest.Text = "Test"
        Me.ButtonTest.UseVisualStyleBackColor = True
        '
        'frmInternalFunctions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(850, 302)
        Me.Controls.Add(Me.ButtonTest)
        Me.Controls.Add(Me.ButtonAddTextKeys)
        Me.Controls.Add(Me.ButtonDataSet)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "frmInternalFunctions"
        Me.ShowIcon = False
        Me.Text = "Interne Funktionen"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ButtonDataSet As System.Windows.Forms.Button
    Friend WithEvents ButtonAddTextKeys As System.Windows.Forms.Button
    Friend WithEvents ButtonTest As System.Windows.Forms.Button
End Class
