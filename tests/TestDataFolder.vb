<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test's data folder: points the registry value DataPath at a new empty folder, places the
''' message file where Converter.New looks for it and answers every message with the given answer.
''' </summary>
Friend Class TestDataFolder
    Implements IDisposable

    Private Const RegistryPath As String = "Software\ixnovia\DK10501-6\Settings"
    Friend ReadOnly Folder As String
    Private ReadOnly _OldDataPath As Object

    Friend Sub New(Optional ByVal answer As MsgBoxResult = MsgBoxResult.Ok)
        Folder = Path.Combine(Path.GetTempPath(), "dk105016-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)

        Dim hostFolder = Global.Ixnovia.Application.DK10501_6.My.MyProject.Application.Info.DirectoryPath
        Dim messageFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DK10501-6Msgs.xml")
        File.Copy(messageFile, Path.Combine(hostFolder, "DK10501-6Msgs.xml"), True)

        ixnoviaUniversal.Messenger.TestAnswer = answer
        ixnoviaUniversal.Messenger.ShownTexts.Clear()
        Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RegistryPath)
            _OldDataPath = key.GetValue("DataPath")
            key.SetValue("DataPath", Folder)
        End Using
    End Sub

    Friend Function StartConverter() As Converter
        Dim converter As New Converter
        converter.Init()
        Return converter
    End Function

    ''' <summary>Opens the main window as the program's start does: its Load runs Converter.Init.</summary>
    Friend Shared Function StartMainWindow() As frmMain
        Dim main As New frmMain
        main.Show()
        Return main
    End Function

    Friend ReadOnly Property LockFile As String
        Get
            Return Path.Combine(Folder, "DK10501-6.xml")
        End Get
    End Property

    ''' <summary>Writes an export file in code page 1252 with the first accepted header line.</summary>
    Friend Function WriteExport(ByVal ParamArray records() As String) As String
        Dim fileName = Path.Combine(Folder, "export.csv")
        File.WriteAllLines(fileName,
                           {"Kontoname;Bankleitzahl;Kontonummer;Kontoauszugsnummer;Valuta;Verwendungszweck;Buchungstext;Auftragsart;Kategorie;Kundenreferenz/Schecknummer;Betrag;Datum;Zahlungspflichtiger/-empfänger;ZP/ZE Bankleitzahl;ZP/ZE Konto;BIC;IBAN"}.Concat(records),
                           Text.Encoding.GetEncoding(1252))
        Return fileName
    End Function

    ''' <summary>One export record: the 17 fields of a booking.</summary>
    Friend Shared Function Booking(ByVal accountName As String, ByVal accountNo As String, ByVal datum As String,
                                   ByVal purpose As String, ByVal orderType As String, ByVal amount As String) As String
        Return String.Join(";", {accountName, "50010060", accountNo, "1", datum, purpose, "Buchung", orderType, "",
                                 "", amount, datum, "Gegenseite", "60050101", "999888", "GENODEF1", "DE00"})
    End Function

    ''' <summary>Runs act under a month-first culture, as on a machine set to US English.</summary>
    Friend Shared Sub InMonthFirstCulture(ByVal act As Action)
        Dim previous = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo("en-US")
        Try
            act()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = previous
        End Try
    End Sub

    ''' <summary>
    ''' Runs a Windows Forms timer that hands every visible window to act, as a user would see it,
    ''' until the test disposes the timer; it also ticks inside modal dialogs.
    ''' </summary>
    Friend Shared Function OnEveryWindow(ByVal act As Action(Of Form)) As Timer
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each window In System.Windows.Forms.Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).ToList
                                       act(window)
                                   Next
                               End Sub
        timer.Start()
        Return timer
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RegistryPath)
            If _OldDataPath Is Nothing Then key.DeleteValue("DataPath", False) Else key.SetValue("DataPath", _OldDataPath)
        End Using
        ixnoviaUniversal.Messenger.TestAnswer = 0
        Directory.Delete(Folder, True)
    End Sub

End Class
