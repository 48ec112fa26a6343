' Stand-in for the maker's library GUI.SplashScreen (not to be had): the product's splash and info window.
Namespace GUI.SplashScreen

    Public Class SplashForm
        Inherits Form

        Private WithEvents _CloseTimer As Timer

        ''' <summary>
        ''' Shows the values given; with autoCloseSeconds above 0 it closes itself after that many
        ''' seconds, with 0 it stays until the user closes it.
        ''' </summary>
        Public Sub New(ByVal product As String, ByVal serialNo As String, ByVal programVersion As String,
                       ByVal dataBaseVersion As String, ByVal info As String, ByVal autoCloseSeconds As Integer,
                       ByVal text As String, ByVal dataPath As String)
            Me.Text = If(text.Length > 0, text, product)
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.ShowInTaskbar = False
            Me.ClientSize = New Size(480, 260)
            Me.Controls.Add(New Label With {
                .Dock = DockStyle.Fill, .Padding = New Padding(12),
                .Text = product & vbNewLine & vbNewLine &
                        "Seriennummer: " & serialNo & vbNewLine &
                        "Programmversion: " & programVersion & vbNewLine &
                        "Datenbankversion: " & dataBaseVersion & vbNewLine &
                        "Datenverzeichnis: " & dataPath & vbNewLine & vbNewLine & info})

            If autoCloseSeconds > 0 Then
                _CloseTimer = New Timer With {.Interval = autoCloseSeconds * 1000}
                _CloseTimer.Start()
            End If
        End Sub

        Private Sub CloseTimer_Tick(sender As Object, e As EventArgs) Handles _CloseTimer.Tick
            _CloseTimer.Stop()
            Me.Close()
        End Sub

    End Class

End Namespace
