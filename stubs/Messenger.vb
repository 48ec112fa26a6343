' Stand-in for the maker's library ixnoviaUniversal (not to be had): the message file reader.
' File format: <Messages><Message No="n" Title="..." Style="MsgBoxStyle names">text with {0}, {1} ...</Message></Messages>
Namespace ixnoviaUniversal

    Public Class Messenger

        ''' <summary>
        ''' Set only by tests: when not 0, Show returns this answer without a dialog and adds the text
        ''' it would have shown to ShownTexts.
        ''' </summary>
        Public Shared TestAnswer As MsgBoxResult = 0
        Public Shared ReadOnly ShownTexts As New List(Of String)

        Private ReadOnly _Messages As New Dictionary(Of Integer, MessengerMessage)

        Public Sub LoadMessageFile(ByVal path As String)
            Dim doc As New Xml.XmlDocument
            doc.Load(path)
            _Messages.Clear()
            For Each node As Xml.XmlElement In doc.SelectNodes("/Messages/Message")
                Dim style = CType([Enum].Parse(GetType(MsgBoxStyle), node.GetAttribute("Style")), MsgBoxStyle)
                _Messages.Add(CInt(node.GetAttribute("No")), New MessengerMessage(node.GetAttribute("Title"), style, node.InnerText))
            Next
        End Sub

        Public Function Message(ByVal no As Integer) As MessengerMessage
            Dim found As MessengerMessage = Nothing
            If Not _Messages.TryGetValue(no, found) Then
                Throw New ArgumentException("Meldung " & no.ToString & " ist in der Meldungsdatei nicht vorhanden.")
            End If
            Return found
        End Function

    End Class

    Public Class MessengerMessage

        Private ReadOnly _Title As String
        Private ReadOnly _Style As MsgBoxStyle
        Private ReadOnly _Text As String

        Friend Sub New(ByVal title As String, ByVal style As MsgBoxStyle, ByVal text As String)
            _Title = title
            _Style = style
            _Text = text
        End Sub

        Public Function Text(ByVal ParamArray args() As Object) As String
            Return String.Format(_Text, args)
        End Function

        Public Function Show(ByVal ParamArray args() As Object) As MsgBoxResult
            Dim filled = Text(args)
            If Messenger.TestAnswer <> 0 Then
                Messenger.ShownTexts.Add(filled)
                Return Messenger.TestAnswer
            End If
            Return MsgBox(filled, _Style, _Title)
        End Function

    End Class

End Namespace
