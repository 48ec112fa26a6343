' Stand-in for the maker's library GUI.WinControls (not to be had): a modal password prompt.
Namespace GUI.WinControls.GetPasswordDialog

    Public Class GetPasswordDialog
        Inherits Form

        Private ReadOnly _PasswordBox As New TextBox With {.UseSystemPasswordChar = True, .Left = 12, .Top = 36, .Width = 260}

        Public Sub New(ByVal title As String, ByVal prompt As String)
            Me.Text = title
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterParent
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.ShowInTaskbar = False
            Me.ClientSize = New Size(284, 106)

            Dim okButton As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Left = 116, .Top = 70}
            Dim cancelButton As New Button With {.Text = "Abbrechen", .DialogResult = DialogResult.Cancel, .Left = 197, .Top = 70}
            Me.Controls.Add(New Label With {.Text = prompt, .Left = 12, .Top = 12, .AutoSize = True})
            Me.Controls.Add(_PasswordBox)
            Me.Controls.Add(okButton)
            Me.Controls.Add(cancelButton)
            Me.AcceptButton = okButton
            Me.CancelButton = cancelButton
        End Sub

        ' Each showing starts with an empty box that has the focus.
        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            If Me.Visible Then
                _PasswordBox.Clear()
                Me.ActiveControl = _PasswordBox
            End If
            MyBase.OnVisibleChanged(e)
        End Sub

        Public ReadOnly Property Password As String
            Get
                Return _PasswordBox.Text
            End Get
        End Property

    End Class

End Namespace
