' Imports a semicolon-separated bank transaction export, keeps its rows in a typed dataset, and
' writes selected rows as backslash-separated lines in a second text format. The constructor loads
' the message catalogue that the error paths use. Init then opens or creates the XML database
' through the database manager, passing CreateDatabase and UpdateDataBase as callbacks, and Save
' persists it only after Init has succeeded. Read fills tabVRNetWorld, resolving each order type
' to a text key through tabOrderTypeMapping and hashing each row. Write registers unknown accounts
' in tabBankAccounts, filters and deduplicates the imported rows by account flag, date range and
' hash, writes them, and empties tabVRNetWorld. So Init must precede both Read and Write, and a
' Read must precede each Write.
Imports System.IO
Imports ixnoviaUniversal
Imports System.Security.Cryptography
Imports System.Text

Friend Class Converter


    ''' <summary>
    ''' Raised by Init for each load failure it handles, with a message text built from an entry of
    ''' the loaded message catalogue.
    ''' </summary>
    Friend Class ConverterInitFailedException
        Inherits ApplicationException

        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub

    End Class

    ''' <summary>
    ''' Raised by Init when the database manager reports a user abort; Init passes an empty message,
    ''' so only the exception's type carries information.
    ''' </summary>
    Friend Class ConverterInitUserAbortedException
        Inherits ApplicationException

        Public Sub New(ByVal _message As String)
            MyBase.New(_message)
        End Sub

    End Class

    ''' <summary>
    ''' Declares no constructor of its own, so it can only be created through the parameterless base
    ''' constructor with the default message.
    ''' </summary>
    Friend Class ConverterInitLicenceReadAbortException
        Inherits ApplicationException

    End Class

    ''' <summary>
    ''' Carries an import line number alongside the message; ImportLine stays 0 unless a line number
    ''' was given to the constructor.
    ''' </summary>
    Friend Class LineMailFormedException
        Inherits ApplicationException

        Private innerImportLine As Integer = 0

        Sub New(ByVal message As String, ByVal lineNo As Integer)
            MyBase.New(message)

            innerImportLine = lineNo
        End Sub

        Friend ReadOnly Property ImportLine As Integer
            Get
                Return Me.innerImportLine
            End Get
        End Property

    End Class


    ''' <summary>
    ''' Settings location and required schema version handed to the database manager in Init;
    ''' CreateDatabase also writes RequiredDataBaseVersion into a new database, so a freshly created
    ''' file already matches it.
    ''' </summary>
    Private Const RegistryPath As String = "Software\ixnovia\DK10501-6\Settings"
    Private Const RequiredDataBaseVersion As String = "12.9.1"

    ''' <summary>
    ''' These file names are passed to the database manager without a folder; only the message file
    ''' is resolved here, against the application directory.
    ''' </summary>
    Private _DatabaseFilename As String = "DK10501-6Database.xml"
    Private _LockFilename As String = "DK10501-6.xml"
    Private _MessagesFileName As String = "DK10501-6Msgs.xml"

    ''' <summary>
    ''' Both stay Nothing until Init runs. DataPath guards against that, while DataBaseVersion,
    ''' DataBaseCreated, GeneralSettingsRow and the import and export methods assume Init has
    ''' completed.
    ''' </summary>
    Private _XMLDBManager As xmlDBManager = Nothing

    Private _DataSet As dtsDataBase = Nothing
    Private _Messenger As Messenger = Nothing

    ' Only a salted PBKDF2 hash of the password is kept, so the program does not reveal it.
    Private _ImperatorPasswordSalt As String = "5WxiJJuCXjLL5AbFG1ZH1E=="
    Private _ImperatorPasswordHash As String = "S0FkbXLUKwCNd3P4GEempHfm1I4cCQReTRxIq75uGoA="

    ''' <summary>
    ''' Set only at the end of a successful Init; Save checks it, so a failed load never writes the
    ''' database back.
    ''' </summary>
    Private _Isinitialized As Boolean = False

    Public Sub New()
        Me._Messenger = New Messenger


        ' The messenger is loaded first because Init builds its exception texts from messages 0 to
        ' 4; a missing file or a load error aborts construction with a German message that names
        ' the path or the cause.
        Dim msgsPath = My.Application.Info.DirectoryPath & "\" & Me._MessagesFileName

        If System.IO.File.Exists(msgsPath) = False Then
            Throw New System.ApplicationException("Meldungsdatei" & vbCrLf &
                                                  msgsPath & vbCrLf &
                                                  " nicht gefunden.")
        End If

        Try
            Me._Messenger.LoadMessageFile(msgsPath)
        Catch ex As Exception
            Throw New System.ApplicationException("Unerwarteter Ausnahmefehler beim Laden der Meldungsdatenbank." &
                                                vbCrLf &
                                                "Details:" &
                                                vbCrLf &
                                                ex.Message)
        End Try
    End Sub

    Friend Sub Init()
        Try

            ' A fresh dataset on each call, so calling Init again discards anything held in
            ' memory.
            Me._DataSet = New dtsDataBase

            ' CreateDatabase and UpdateDataBase are handed over as callbacks, and the manager
            ' decides when to call them.
            Me._XMLDBManager = New xmlDBManager(RegistryPath,
                                                Me._DataSet,
                                                Me._DatabaseFilename,
                                                RequiredDataBaseVersion,
                                                Me._LockFilename,
                                                AddressOf CreateDatabase,
                                                AddressOf UpdateDataBase)

            Me._XMLDBManager.LoadWhenLocked = False


            Me._XMLDBManager.Load()

            ' Every stored account is marked as not new right after loading, so IsNew is True only
            ' for accounts that Write adds in the current session.
            For Each drBankAccount In Me._DataSet.tabBankAccounts
                drBankAccount.IsNew = False
                drBankAccount.AcceptChanges()
            Next

        Catch ex As Exception
            ' Each branch below throws, so at most one of them runs; isCatched only routes
            ' exception types not listed here to the generic message 4, which carries the original
            ' message and stack trace.
            Dim isCatched As Boolean = False

            If TypeOf ex Is xmlDBManager.DataBaseCanNotLockException Then

                isCatched = True

                Throw New ConverterInitFailedException(Me._Messenger.Message(0).Text(ex.Message & vbCrLf & ex.StackTrace))

            End If

            If TypeOf ex Is xmlDBManager.DataBaseCanNotUnlockException Then

                isCatched = True

                Throw New ConverterInitFailedException(Me._Messenger.Message(1).Text)

            End If


            If TypeOf ex Is xmlDBManager.UserAbortedException Then

                isCatched = True

                Throw New ConverterInitUserAbortedException("")
            End If


            If TypeOf ex Is xmlDBManager.DataBaseUpdateException Then

                isCatched = True

                ' Message 2 gets the required version as its argument, message 0 gets the original
                ' error text, and messages 1 and 3 are used without an argument.
                Throw New ConverterInitFailedException(Me._Messenger.Message(2).Text(RequiredDataBaseVersion))
            End If


            If TypeOf ex Is xmlDBManager.DataBaseCreateException Then

                isCatched = True

                Throw New ConverterInitFailedException(Me._Messenger.Message(3).Text)
            End If

            If Not isCatched Then
                Throw New ConverterInitFailedException(Me._Messenger.Message(4).Text(ex.Message & vbCrLf & ex.StackTrace))
            End If
        End Try

        Me._Isinitialized = True
    End Sub

    Friend ReadOnly Property Messenger As Messenger
        Get
            Return Me._Messenger
        End Get
    End Property

    Friend ReadOnly Property ProductName As String
        Get
            Return "DK 10501-6 VR-Networld -> Addison:Akte"
        End Get
    End Property

    Friend ReadOnly Property SerialNo As String
        Get
            Return "030501"
        End Get
    End Property

    Friend ReadOnly Property Programversion As String
        Get
            Return (My.Application.Info.Version.Major.ToString & "." &
            My.Application.Info.Version.Minor.ToString & "." &
            My.Application.Info.Version.Build.ToString)

        End Get
    End Property

    Friend ReadOnly Property DataPath As String
        Get
            Dim returnValue As String = ""

            ' Returns an empty string before Init instead of failing.
            If Not Me._XMLDBManager Is Nothing Then
                returnValue = Me._XMLDBManager.DataPath
            End If

            Return returnValue
        End Get
    End Property

    Friend ReadOnly Property DataBaseVersion As String
        Get
            ' Reads the first version row; before Init the dataset is Nothing and this throws.
            Return Me._DataSet.tabDataBaseVersion.Rows(0).Item("Version").ToString
        End Get
    End Property

    Friend ReadOnly Property DataBaseCreated As Boolean
        Get
            ' Like DataBaseVersion, this fails before Init because the manager is still Nothing.
            Return Me._XMLDBManager.DataBaseCreated
        End Get
    End Property

    Friend ReadOnly Property GeneralSettingsRow As dtsDataBase.tabGeneralSettingsRow
        Get
            ' CreateDatabase seeds exactly one settings row, and that row is the one returned
            ' here.
            Return Me._DataSet.tabGeneralSettings.Rows(0)
        End Get
    End Property

    Friend ReadOnly Property DataSet As dtsDataBase
        Get
            Return Me._DataSet
        End Get
    End Property

    Friend Function IsImperatorPassword(ByVal password As String) As Boolean
        ' Derives 32 bytes with PBKDF2 from the candidate and the stored salt over 100000
        ' iterations, using HMAC-SHA1 as this constructor does by default. It then compares the
        ' Base64 text with the stored hash, so a different password gives a different string and
        ' False.
        Using kdf As New System.Security.Cryptography.Rfc2898DeriveBytes(password, Convert.FromBase64String(Me._ImperatorPasswordSalt), 100000)
            Return Convert.ToBase64String(kdf.GetBytes(32)) = Me._ImperatorPasswordHash
        End Using
    End Function

    Friend ReadOnly Property IxnoviaColor As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(128, 0, 0)
        End Get
    End Property

    ''' <summary>
    ''' Callback the database manager uses to fill a new database. The parameter is typed as the
    ''' base DataSet but is assigned to a dtsDataBase variable, so it must be that typed dataset. It
    ''' leaves one blank settings row, the default order type mappings and one version row equal to
    ''' RequiredDataBaseVersion.
    ''' </summary>
    Friend Sub CreateDatabase(ByVal dataSetToFill As System.Data.DataSet)
        Dim CurrentDataSet As dtsDataBase = dataSetToFill

        With CurrentDataSet
            With .tabGeneralSettings
                .Clear()
                .AddtabGeneralSettingsRow("")
            End With

            ' Committing after each step leaves every table without pending changes when the
            ' callback returns.
            .AcceptChanges()

            AddOrderTypesMapping(CurrentDataSet)

            With .tabDataBaseVersion
                .Clear()
                .AddtabDataBaseVersionRow(RequiredDataBaseVersion)
                .AcceptChanges()
            End With
        End With

    End Sub

    ''' <summary>
    ''' Seeds tabOrderTypeMapping with the default pairs of order type and text key. Each order type
    ''' is stored upper-cased because Read upper-cases the file's value and looks it up in a
    ''' case-sensitive dictionary, so a mixed-case entry here would never match. Several order types
    ''' share a key, and seven rows start with the placeholder key 999.
    ''' </summary>
    Private Sub AddOrderTypesMapping(ByVal targetDataSet As dtsDataBase)

        With targetDataSet.tabOrderTypeMapping
            ' Clearing first makes the seed replace any rows already present instead of appending
            ' to them.
            .Clear()
            .AcceptChanges()

            Dim dr = .NewtabOrderTypeMappingRow

            dr.Auftragsart = "Abschluß".ToUpper
            dr.Textschluessel = "805"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Auslandsüberweisung".ToUpper
            dr.Textschluessel = "206"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Auszahlungen".ToUpper
            dr.Textschluessel = "083"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Dauerauftrag Belastung".ToUpper
            dr.Textschluessel = "008"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Dauerauftragsgutschrift".ToUpper
            dr.Textschluessel = "052"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Depotgebühren".ToUpper
            dr.Textschluessel = "032"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Einzahlungen".ToUpper
            dr.Textschluessel = "082"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Effekten / Einmallastschrift".ToUpper
            dr.Textschluessel = "303"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Eurocheque".ToUpper
            dr.Textschluessel = "011"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "EU-Standardüberweisung".ToUpper
            dr.Textschluessel = "013"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Gebühren".ToUpper
            dr.Textschluessel = "808"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Gutschrift beim neutralen Überweisungs-/Zahlscheinvordruck EZÜ".ToUpper
            dr.Textschluessel = "018"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Kupon/Dividenden".ToUpper
            dr.Textschluessel = "302"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Lastschrift (Einzugsermächtigungsverfahren)".ToUpper
            dr.Textschluessel = "005"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Lastschrifteinreichung".ToUpper
            dr.Textschluessel = "071"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Lohn-, Gehalts-, Rentengutschrift".ToUpper
            dr.Textschluessel = "053"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Provisionen".ToUpper
            dr.Textschluessel = "809"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Reisedevisen".ToUpper
            dr.Textschluessel = "403"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Retourenhülle (Gutschrift) für unanbringliche Überweisung, Gutschrift (Rücküberweisung) - DTA -".ToUpper
            dr.Textschluessel = "059"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "SEPA-Überweisungsretoure (unanbringliche Überweisung) / Kontonummer fehlerhaft (ungültige IBAN)".ToUpper
            dr.Textschluessel = "059"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Retourenhülle (Lastschrift) für Einzugspapier, Rücklastschrift aus Datenträgeraustausch, Lastschrift (Rückbelastung) - DTA -".ToUpper
            dr.Textschluessel = "999"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "SEPA-Lastschrift (Rückbelastung) / Kontonummer fehlerhaft (ungültige IBAN)".ToUpper
            dr.Textschluessel = "999"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "SEPA-Lastschrift (Rückbelastung) / Konto aufgelöst".ToUpper
            dr.Textschluessel = "999"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "SEPA-Lastschrift (Rückbelastung) / Sonstige Gründe".ToUpper
            dr.Textschluessel = "999"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "SEPA-Lastschrift (Rückbelastung) / Lastschriftwiderspruch durch den Zahlungspflichtigen".ToUpper
            dr.Textschluessel = "999"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "SEPA-Lastschrift (Rückbelastung) / Doppeleinreichung".ToUpper
            dr.Textschluessel = "999"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "SEPA-Einzelüberweisung".ToUpper
            dr.Textschluessel = "017"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Scheckeinreichung".ToUpper
            dr.Textschluessel = "070"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "SEPA-Gutschrift".ToUpper
            dr.Textschluessel = "051"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "SEPA-Lastschrift".ToUpper
            dr.Textschluessel = "004"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "SEPA-Sammler Lastschrifteinreichungen".ToUpper 'wichtig: Gross 
            dr.Textschluessel = "004"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "SEPA-Lastschrifteinreichung".ToUpper 'wichtig: Gross 
            dr.Textschluessel = "004"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "SEPA-Überweisung (Online)".ToUpper
            dr.Textschluessel = "017"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "SEPA-Sammler Überweisungen".ToUpper 'wichtig: Gross 
            dr.Textschluessel = "017"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Sammler".ToUpper
            dr.Textschluessel = "017"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "sonstige nicht definierte GV-Arten".ToUpper
            dr.Textschluessel = "835"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Sparbrief".ToUpper
            dr.Textschluessel = "828"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Storno".ToUpper
            dr.Textschluessel = "899"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Überweisung öffentlicher Kassen".ToUpper
            dr.Textschluessel = "056"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Überweisungsauftrag".ToUpper
            dr.Textschluessel = "020"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Übertrag".ToUpper
            dr.Textschluessel = "304"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Überweisungsauftrag beim neutralen Überweisungs-/Zahlscheinvordruck mit prüfziffergesicherten Zuordnungsdaten".ToUpper
            dr.Textschluessel = "017"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Überweisungsgutschrift".ToUpper
            dr.Textschluessel = "051"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Unstrukturierte Belegung des Mehrzweckfeldes Feld '86'".ToUpper
            dr.Textschluessel = "999"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Zahlungsanweisung zur Verrechnung".ToUpper
            dr.Textschluessel = "012"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Zahlungsauftrag".ToUpper
            dr.Textschluessel = "021"
            .AddtabOrderTypeMappingRow(dr)

            dr = .NewtabOrderTypeMappingRow
            dr.Auftragsart = "Zinsen".ToUpper
            dr.Textschluessel = "814"
            .AddtabOrderTypeMappingRow(dr)

            .AcceptChanges()
        End With
    End Sub


    ''' <summary>
    ''' Update callback handed to the database manager in Init; it ignores its arguments and returns
    ''' False for every pair of versions.
    ''' </summary>
    Private Function UpdateDataBase(ByVal datasetFileName As String, ByVal currentDataBaseVersion As String,
                                    ByVal requiredDataBaseVersion As String) As Boolean

        Return False

    End Function

    ''' <summary>
    ''' Replaces tabVRNetWorld with the records of importFile, read as Windows-1252, and returns the
    ''' number of physical lines read, including the header. For example, a header plus three
    ''' single-line records returns 4. A failure during reading is rethrown with the physical line
    ''' number prefixed.
    ''' </summary>
    Friend Function Read(ByVal importFile As String) As Integer
        Dim reader As StreamReader = Nothing
        Dim importLine As Integer = 0
        Dim linesRead As Integer = 0

        Dim unkwonAuftragsart As New List(Of String)

        Dim encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(1252)


        ' Earlier imported rows are dropped, so only the latest file can be exported; order type
        ' mappings are kept.
        Me._DataSet.tabVRNetWorld.Clear()
        Me._DataSet.AcceptChanges()

        ' Built once per call. Unknown order types found below are added to both this dictionary
        ' and the table, so later records with the same type resolve without another insert.
        Dim OrderTypeDictionary = Me.GetOrderTypeTextKeyDictrionary

        Try

            reader = New StreamReader(importFile, encoding)

            Dim FirstLine = reader.ReadLine
            importLine += 1


            Dim dieUeberschriftIstanders As Boolean = True

            ' Two header variants are accepted. They differ only in the captions of the
            ' payer/payee columns, and both have the 17 columns that are mapped by position below.
            If FirstLine = "Kontoname;Bankleitzahl;Kontonummer;Kontoauszugsnummer;Valuta;Verwendungszweck;Buchungstext;Auftragsart;Kategorie;Kundenreferenz/Schecknummer;Betrag;Datum;Zahlungspflichtiger/-empfänger;ZP/ZE Bankleitzahl;ZP/ZE Konto;BIC;IBAN" Then
                dieUeberschriftIstanders = False
            End If

            If dieUeberschriftIstanders Then
                If FirstLine = "Kontoname;Bankleitzahl;Kontonummer;Kontoauszugsnummer;Valuta;Verwendungszweck;Buchungstext;Auftragsart;Kategorie;Kundenreferenz/Schecknummer;Betrag;Datum;Zahler/Empfänger;Zahler/Empfänger Bankleitzahl;Zahler/Empfänger Konto;BIC;IBAN" Then
                    dieUeberschriftIstanders = False
                End If
            End If

            If dieUeberschriftIstanders Then
                Throw New ApplicationException("Kopfzeile der VR-Networld-Datei hat andere Feldreihenfolge als erwartet oder fehlt.")
            End If


            ' Physical lines are concatenated until the text splits into exactly 17 fields, which
            ' joins records whose text spans several lines. Example: a line with 10 fields
            ' followed by a line with 8 gives 10 + 8 - 1 = 17 fields, because the last field of
            ' the first line and the first field of the second are joined without a separator.
            Dim read17LinesAsOne As String = ""

            Do While Not reader.EndOfStream

                Dim elementString = reader.ReadLine
                importLine += 1

                read17LinesAsOne &= elementString

                Dim elements() = read17LinesAsOne.Split(";")

                ' With fewer than 17 fields the buffer keeps growing with the next line; exactly
                ' 17 fields create a row and reset the buffer.
                If elements.Length = 17 Then

                    Dim drVRNetWorld = Me._DataSet.tabVRNetWorld.NewtabVRNetWorldRow

                    drVRNetWorld.KontoName = elements(0)
                    drVRNetWorld.Bankleitzahl = elements(1)
                    drVRNetWorld.Kontonummer = elements(2)
                    'Kontoauszugsnummer ist nicht zu übernehmen
                    drVRNetWorld.Valuta = elements(4)
                    drVRNetWorld.Verwendungszweck = elements(5)
                    drVRNetWorld.Buchungstext = elements(6)
                    drVRNetWorld.Auftragsart = elements(7).Trim.ToUpper

                    With drVRNetWorld
                        Dim Auftragsart = elements(7).Trim.ToUpper
                        Dim Textschluessel = ""

                        ' An order type missing from the mappings gets key 999, is stored as a new
                        ' mapping row and is reported once after the import.
                        If Not OrderTypeDictionary.TryGetValue(Auftragsart, Textschluessel) Then

                            Textschluessel = "999"
                            OrderTypeDictionary.Add(Auftragsart, Textschluessel)

                            'Ins Dataset reinschreiben
                            Dim drOrderTypeMapping = Me._DataSet.tabOrderTypeMapping.NewtabOrderTypeMappingRow

                            drOrderTypeMapping.Auftragsart = Auftragsart
                            drOrderTypeMapping.Textschluessel = Textschluessel

                            Me._DataSet.tabOrderTypeMapping.AddtabOrderTypeMappingRow(drOrderTypeMapping)
                            drOrderTypeMapping.AcceptChanges()

                            'Für Messages speichern
                            unkwonAuftragsart.Add(Auftragsart)
                        End If

                        .Textschlüssel = Textschluessel
                        .Betrag = elements(10)
                        'Kategorie ist nicht zu übernehmen
                        'Kundenreferenz / Schecknummer = nicht übernehmen
                        .Datum = elements(11)
                        ' Parsed as a German date, whatever the current culture. A value it cannot
                        ' parse aborts the import with the line number. Datum_Intern is what the
                        ' date range in Write filters on.
                        .Datum_Intern = Date.Parse(.Datum, Globalization.CultureInfo.GetCultureInfo("de-DE"))
                        ' Fields 15 and 16, BIC and IBAN, are not taken over.
                        .ZahlungsPflichtigerEmpfaenger = elements(12)
                        .ZPZE_BankleitZahl = elements(13)
                        .ZPZE_KontoNr = elements(14)


                        ' Every imported row starts as exportable; GetRowsToExport later clears
                        ' the flag for rows of stored accounts that are not marked for conversion.
                        .IsToExport = True
                    End With

                    'Hashwert berechnen
                    Me.SetHashValue(drVRNetWorld, encoding)
                    ' The hash is set before the row is added, so each row in the table carries
                    ' one for the grouping in GetRowsToExport.
                    Me._DataSet.tabVRNetWorld.AddtabVRNetWorldRow(drVRNetWorld)
                    drVRNetWorld.AcceptChanges()

                    read17LinesAsOne = ""

                End If

                ' More than 17 accumulated fields cannot be resolved by reading more lines, so the
                ' import stops and reports the current line.
                If elements.Length > 17 Then
                    Throw New ApplicationException("Zeile hat mehr als 17 Felder")
                End If

            Loop

            ' importLine equal to 1 means only the header was read and no record lines followed.
            Dim isEmptyFile As Boolean = (importLine = 1)
            linesRead = importLine

            ' Reset so that the errors raised below reach the caller without a line-number prefix
            ' from the handler.
            importLine = 0

            reader.Close()
            reader.Dispose()

            If isEmptyFile Then
                Throw New ApplicationException("Die Datei " & importFile & " enthält keine Daten.")
            End If


            If unkwonAuftragsart.Count > 0 Then
                unkwonAuftragsart = unkwonAuftragsart.Distinct.ToList()
                ' Message 17 lists each newly added order type on its own line.
                Me._Messenger.Message(17).Show(String.Join(vbCrLf, unkwonAuftragsart))
            End If

        Catch ex As Exception

            If Not reader Is Nothing Then
                reader.Close()
                reader.Dispose()
            End If

            ' importLine is still 0 when opening the file fails, and again after the reset above;
            ' those errors propagate unchanged.
            If importLine = 0 Then
                Throw ex
            End If

            If importLine > 0 Then
                Throw New ApplicationException("Fehler beim Einlesen in Zeile " & importLine.ToString & ":" & vbCrLf &
                                               ex.Message)
            End If

        End Try

        Return linesRead

    End Function

    ''' <summary>
    ''' Builds a lookup from upper-case order type to text key from the mapping table; for a
    ''' duplicate order type, the first row in table order wins.
    ''' </summary>
    Private Function GetOrderTypeTextKeyDictrionary() As Dictionary(Of String, String)

        Me._DataSet.tabOrderTypeMapping.AcceptChanges()

        Dim OrderTypeDictionary As New Dictionary(Of String, String)

        For Each drOrderType In Me._DataSet.tabOrderTypeMapping
            Dim exTextschluesselString As String = ""

            If Not OrderTypeDictionary.TryGetValue(drOrderType.Auftragsart, exTextschluesselString) Then
                OrderTypeDictionary.Add(drOrderType.Auftragsart, drOrderType.Textschluessel)
            End If
        Next

        Return OrderTypeDictionary

    End Function

    ''' <summary>
    ''' Concatenates the value date, the trimmed purpose, order type and posting text, the amount,
    ''' the date, and the counterparty's name, bank code and account number. It hashes the
    ''' Windows-1252 bytes with MD5 and stores the 16 bytes decoded through the same encoding. The
    ''' row's own account name, bank code and account number are not included, so the same
    ''' transaction in two accounts yields the same hash.
    ''' </summary>
    Private Sub SetHashValue(ByVal drVRNetWorld As dtsDataBase.tabVRNetWorldRow,
                             ByVal encoding As System.Text.Encoding)

        Dim hashString As New System.Text.StringBuilder

        Dim hashb() As Byte
        Dim binaerHashValue() As Byte

        With drVRNetWorld
            hashString.Append(.Valuta)
            hashString.Append("")
            hashString.Append(.Verwendungszweck.Trim)
            hashString.Append("")
            hashString.Append(.Auftragsart.Trim)
            hashString.Append("")
            hashString.Append(.Buchungstext.Trim)
            hashString.Append("")
            hashString.Append(.Betrag)
            hashString.Append("")
            hashString.Append(.Datum)
            hashString.Append("")
            hashString.Append(.ZahlungsPflichtigerEmpfaenger)
            hashString.Append("")
            hashString.Append(.ZPZE_BankleitZahl)
            hashString.Append("")
            hashString.Append(.ZPZE_KontoNr)
            hashString.Append("")
        End With


        hashb = encoding.GetBytes(hashString.ToString)

        binaerHashValue = New MD5CryptoServiceProvider().ComputeHash(hashb)

        drVRNetWorld.HashValue = encoding.GetString(binaerHashValue)

    End Sub

    ''' <summary>
    ''' Counts returned by Write: the lines written to the export file and the accounts added to
    ''' tabBankAccounts.
    ''' </summary>
    Friend Structure WriteResult
        Dim WritenLines As Integer
        Dim NewAccounts As Integer
    End Structure

    ''' <summary>
    ''' Order matters here. SyncAccountNames first fills blank stored names, so GetNewAccounts does
    ''' not treat those accounts as new. New accounts are then added with IsToConvert set, so their
    ''' rows are exported. Only after that are rows selected and written. When no row qualifies, no
    ''' file is created or overwritten.
    ''' </summary>
    Friend Function Write(ByVal exportFileName As String,
                          ByVal dateFrom As Date, ByVal dateTo As Date) As WriteResult

        Dim returnvalue As New WriteResult
        Dim writer As StreamWriter = Nothing

        Dim writenLines As Integer = 0
        Dim newAccounts As Integer = 0
        Dim newAccountsInfo As List(Of BankAccountInfo) = Nothing


        Try

            Me.SyncAccountNames()

            newAccountsInfo = Me.GetNewAccounts

            If If(newAccountsInfo Is Nothing, False, newAccountsInfo.Any = True) Then
                'Neue Konten anlegen
                For Each newAccountInfo In newAccountsInfo

                    Dim drBankAccount = Me._DataSet.tabBankAccounts.NewtabBankAccountsRow

                    With drBankAccount
                        .BankZIPCode = newAccountInfo.BankZipCode
                        .BankAccountNo = newAccountInfo.BankaccountNo
                        ' Derived from the last five digits of the account number, as
                        ' GetBankMasterAccountNo shows.
                        .BankMasterAccountNo = Me.GetBankMasterAccountNo(.BankAccountNo)
                        .BankAccountName = newAccountInfo.BankAccountName
                        .IsToConvert = True
                        .IsNew = True
                    End With

                    Me._DataSet.tabBankAccounts.AddtabBankAccountsRow(drBankAccount)
                    drBankAccount.AcceptChanges()
                Next

                newAccounts = newAccountsInfo.Count
            End If


            Dim rowsToExport = Me.GetRowsToExport(dateFrom, dateTo)


            If rowsToExport.Count > 0 Then
                ' Overwrites any existing file and writes it as Windows-1252, like the import.
                writer = New StreamWriter(exportFileName, False, System.Text.Encoding.GetEncoding(1252))

                For Each row In rowsToExport

                    ' Counted before the line is built, so an error reports the number of the line
                    ' being written.
                    writenLines += 1

                    Dim exportLine As String

                    ' Each line has 35 backslash-separated columns in a fixed order, and columns
                    ' without a source value stay empty; the imported account name is not written.
                    Dim colums As New List(Of String)

                    colums.Add(row.Bankleitzahl)

                    colums.Add(row.Kontonummer)

                    colums.Add("") 'Kontoauszugsnummer

                    colums.Add(row.Valuta)

                    colums.Add("") 'Kontoumstandkennzeichen ’H’ = Haben Buchung ’S’ = Soll Buchung

                    colums.Add(row.Verwendungszweck)

                    colums.Add(row.Buchungstext)

                    colums.Add("") 'Auftragsanlagedatum

                    colums.Add("") 'Ausfuehrungsdatum

                    colums.Add("") 'Feld 86 Buchungstext laut DTA-Tabelle (leer)

                    colums.Add(row.Betrag)
                    colums.Add("") 'Saldo Kontoauszug

                    colums.Add("") 'Geldart

                    colums.Add(row.Datum)
                    colums.Add("") 'Buchungszweig

                    colums.Add("") 'Splittingkennzeichen

                    ' Index 2 to 14 adds 13 empty columns.
                    For index = 2 To 14
                        colums.Add("") 'Schecknummer neu
                    Next

                    colums.Add(row.ZahlungsPflichtigerEmpfaenger)
                    colums.Add("") 'ZP/ZE Kontoname 1. Zeile

                    colums.Add(row.ZPZE_BankleitZahl)

                    colums.Add(row.ZPZE_KontoNr)
                    colums.Add(row.Textschlüssel)

                    colums.Add("") 'Kontonummer -neu-

                    exportLine = String.Join("\", colums)

                    writer.WriteLine(exportLine)
                Next

                writer.Close()
                writer.Dispose()
            End If


            ' Reached only when everything above succeeded, so after an exception the imported
            ' rows remain, while after success a second Write without another Read writes nothing.
            With Me._DataSet.tabVRNetWorld
                .Clear()
                .AcceptChanges()
            End With


        Catch ex As Exception
            If Not writer Is Nothing Then
                writer.Close()
                writer.Dispose()
            End If

            ' An error before the first line, from account handling, row selection or creating the
            ' file, propagates unchanged; later errors carry the line number.
            If writenLines = 0 Then
                Throw ex
            End If

            If writenLines > 0 Then
                Throw New ApplicationException("Fehler beim Schreiben der Addison:Akte Umsatz.txt in Zeile " & writenLines.ToString & vbCrLf & ex.Message)
            End If
        End Try

        returnvalue.NewAccounts = newAccounts
        returnvalue.WritenLines = writenLines


        Return returnvalue
    End Function

    Friend Function GetUnmappedOrderTypes() As Integer
        With Me._DataSet.tabOrderTypeMapping

            ' Counts mapping rows whose key is the 999 placeholder, including the seven seeded
            ' with it, so a freshly created database reports 7 before any import.
            Return .Where(Function(m) m.Textschluessel = "999").ToList.Count

        End With
    End Function

    ''' <summary>
    ''' Keeps the last five characters of the trimmed number as an integer; for example,
    ''' "0012345678" gives 45678, and shorter numbers are converted whole, so "123" gives 123.
    ''' Non-numeric text, including an empty string, makes Convert.ToInt32 throw a FormatException,
    ''' which reaches Write's handler.
    ''' </summary>
    Private Function GetBankMasterAccountNo(ByVal bankAccountNo As String) As Integer
        Dim returnvalue As Integer = 0

        bankAccountNo = bankAccountNo.Trim

        If bankAccountNo.Length >= 5 Then
            returnvalue = Convert.ToInt32(bankAccountNo.Substring(bankAccountNo.Trim.Length - 5, 5))
        Else
            returnvalue = Convert.ToInt32(bankAccountNo)
        End If

        Return returnvalue
    End Function

    ''' <summary>
    ''' Selects rows in three steps. Rows of stored accounts with IsToConvert off are flagged not to
    ''' export. The remaining rows in the inclusive date range are grouped by hash, and each group
    ''' is reduced to one account. The result is ordered by bank code, account number and ID.
    ''' </summary>
    Private Function GetRowsToExport(ByVal dateFrom As Date, ByVal dateTo As Date) As List(Of dtsDataBase.tabVRNetWorldRow)
        Dim returnvalue As New List(Of dtsDataBase.tabVRNetWorldRow)

        'Überholte Daten markieren
        Dim AccountRows = Me.GetCurrentAccountInfos(AccountState.NotToExport)

        ' Matching uses bank code, account number and name together, so an imported row whose name
        ' differs from the stored account is not suppressed.
        For Each accountRow In AccountRows
            Dim overDueDataRows = (From d In Me._DataSet.tabVRNetWorld
                                   Where d.Bankleitzahl = accountRow.BankZipCode AndAlso
                          d.Kontonummer = accountRow.BankaccountNo AndAlso
                          d.KontoName = accountRow.BankAccountName).ToList

            If If(overDueDataRows Is Nothing, False, overDueDataRows.Any = True) Then
                For Each orderDataRow In overDueDataRows
                    orderDataRow.IsToExport = False
                    orderDataRow.AcceptChanges()
                Next
            End If
        Next

        Dim rowsToExport = (From d In Me._DataSet.tabVRNetWorld
                            Where d.IsToExport = True AndAlso
                                  d.Datum_Intern >= dateFrom AndAlso
                                  d.Datum_Intern <= dateTo).ToList

        ' Rows that share a hash have identical transaction fields; a group with a single row is
        ' kept as is.
        For Each g In rowsToExport.GroupBy(Function(drVRNetWorld) drVRNetWorld.HashValue,
                                           Function(HashValue, e) New With {HashValue, .Group = e})

            Dim IstIndentisch = g.Group.ToList

            Dim bereitsHinzugefuegt As Boolean = False

            If IstIndentisch.Count = 0 Then
                'Fehlerbehandlung
                Throw New ApplicationException("HashWert ohne Kontoumsatzdaten!")
            End If

            If IstIndentisch.Count = 1 Then
                returnvalue.Add(IstIndentisch.Item(0))
                bereitsHinzugefuegt = True
            End If

            ' For a shared hash, only rows on the same account as the lowest-ID row are kept.
            ' Example: IDs 5 and 9 on account A and ID 7 on account B keep rows 5 and 9 and drop
            ' row 7.
            If Not bereitsHinzugefuegt Then
                'Einträge finden, die auf dasselbe Konto eingetragen werden sollen
                'Reihenfolge hat keine Bedeutung

                'Nach Id sortieren; dann ist alles besser nachvollziehbar
                IstIndentisch = (From id In IstIndentisch
                                 Order By id.ID).ToList

                Dim bankleitzahl As String = IstIndentisch.Item(0).Bankleitzahl
                Dim kontonummer As String = IstIndentisch.Item(0).Kontonummer
                Dim kontoname As String = IstIndentisch.Item(0).KontoName

                IstIndentisch = (From hv In IstIndentisch
                                 Where hv.Bankleitzahl = bankleitzahl AndAlso
                                        hv.Kontonummer = kontonummer AndAlso
                                           hv.KontoName = kontoname
                                                      ).ToList
                returnvalue.AddRange(IstIndentisch)

            End If
        Next

        returnvalue = (From mergedRows In returnvalue
                       Order By mergedRows.Bankleitzahl, mergedRows.Kontonummer, mergedRows.ID).ToList


        Return returnvalue

    End Function

    ''' <summary>
    ''' Returns the imported account triples of bank code, account number and name that have no
    ''' exact match among all stored accounts, whatever their flags.
    ''' </summary>
    Private Function GetNewAccounts() As List(Of BankAccountInfo)
        Dim returnvalue As New List(Of BankAccountInfo)

        Dim currentAccountInfos = Me.GetCurrentAccountInfos(AccountState.All)

        Dim importAccountInfos = Me.GetVRNewtworldAccountInfos

        For Each importAccountInfo In importAccountInfos
            Dim AlreadyAvailableOnes = (From caI In currentAccountInfos
                                        Where importAccountInfo.BankZipCode = caI.BankZipCode AndAlso
                                              importAccountInfo.BankaccountNo = caI.BankaccountNo AndAlso
                                                 importAccountInfo.BankAccountName = caI.BankAccountName).FirstOrDefault()

            If AlreadyAvailableOnes Is Nothing Then
                '--> Konto neu anlegen
                returnvalue.Add(importAccountInfo)
            End If
        Next


        returnvalue = returnvalue.Distinct().ToList()

        Return returnvalue
    End Function

    ''' <summary>
    ''' Collects the distinct account triples of the imported rows; grouping removes the duplicates
    ''' that arise because every record repeats its account fields.
    ''' </summary>
    Private Function GetVRNewtworldAccountInfos() As List(Of BankAccountInfo)
        Dim allImportedAccountinfos As New List(Of BankAccountInfo)
        Dim returnvalue As New List(Of BankAccountInfo)

        Me._DataSet.tabVRNetWorld.AcceptChanges()

        For Each dr In Me._DataSet.tabVRNetWorld
            Dim accountInfo As New BankAccountInfo(dr.Bankleitzahl,
                                                   dr.Kontonummer,
                                                   dr.KontoName)
            allImportedAccountinfos.Add(accountInfo)
        Next

        Dim groupedAccountInfos = From i In allImportedAccountinfos
                                  Group By i.BankZipCode, i.BankaccountNo, i.BankAccountName
                                  Into Group

        For Each aG In groupedAccountInfos
            Dim accountInfo As New BankAccountInfo(aG.BankZipCode,
                                                   aG.BankaccountNo,
                                                   aG.BankAccountName)
            returnvalue.Add(accountInfo)
        Next

        Return returnvalue
    End Function

    ''' <summary>
    ''' Lists distinct account triples from tabBankAccounts, filtered by IsToConvert: All ignores
    ''' the flag, ToExport keeps accounts that have it set, and NotToExport keeps those that do not.
    ''' </summary>
    Private Function GetCurrentAccountInfos(requestedState As AccountState) As List(Of BankAccountInfo)
        Dim allImportedAccountinfos As New List(Of BankAccountInfo)
        Dim returnvalue As New List(Of BankAccountInfo)

        Me._DataSet.tabBankAccounts.AcceptChanges()

        For Each dr In Me._DataSet.tabBankAccounts
            Dim adding As Boolean = True

            Select Case requestedState
                Case Converter.AccountState.All
                    adding = True

                Case Converter.AccountState.ToExport
                    adding = True

                    If Not dr.IsToConvert Then
                        adding = False
                    End If

                Case Converter.AccountState.NotToExport
                    adding = False
                    If Not dr.IsToConvert Then
                        adding = True
                    End If

            End Select

            If adding Then
                Dim accountInfo As New BankAccountInfo(dr.BankZIPCode,
                                           dr.BankAccountNo,
                                           dr.BankAccountName)

                allImportedAccountinfos.Add(accountInfo)
            End If

        Next

        Dim groupedAccountInfos = From i In allImportedAccountinfos
                                  Group By i.BankZipCode, i.BankaccountNo, i.BankAccountName
                                  Into Group

        For Each aG In groupedAccountInfos
            Dim accountInfo As New BankAccountInfo(aG.BankZipCode,
                                       aG.BankaccountNo,
                                       aG.BankAccountName)
            returnvalue.Add(accountInfo)
        Next

        Return returnvalue
    End Function

    ''' <summary>
    ''' Gives a stored account with the same bank code and account number but a blank name the
    ''' imported name, choosing the lowest BankAccountID when several qualify. Example: a stored row
    ''' (X, Y, "") and an import of (X, Y, "Main") leave the stored row named "Main", so
    ''' GetNewAccounts then finds it and creates no second account.
    ''' </summary>
    Private Sub SyncAccountNames()

        Dim importAccountInfos = Me.GetVRNewtworldAccountInfos

        For Each importAccountInfo In importAccountInfos
            Dim bankAccountRowsWithSameKeyValues = From d In Me._DataSet.tabBankAccounts
                                                   Where d.BankZIPCode = importAccountInfo.BankZipCode AndAlso
                                                         d.BankAccountNo = importAccountInfo.BankaccountNo AndAlso
                                                         d.BankAccountName.Trim.Length = 0 Order By d.BankAccountID

            Dim bankAccountRows = bankAccountRowsWithSameKeyValues.ToList

            If bankAccountRows.Count >= 1 Then
                Dim firstBankAccountRow = bankAccountRows(0)
                firstBankAccountRow.BankAccountName = importAccountInfo.BankAccountName
                firstBankAccountRow.AcceptChanges()

            End If

        Next


    End Sub

    Private Enum AccountState
        All = 0
        ToExport = 1
        NotToExport = 2
    End Enum


    ''' <summary>
    ''' Writes the database through the manager only when it exists, is not read-only and Init has
    ''' completed; otherwise the call does nothing. The emergency flag is passed through unchanged.
    ''' </summary>
    Friend Sub Save(ByVal emergency As Boolean)
        Dim cancel = False

        If Me._XMLDBManager Is Nothing Then
            cancel = True
        End If

        If Not cancel Then
            If Me._XMLDBManager.IsReadonly Then
                cancel = True
            End If
        End If

        If Not cancel Then
            If Not Me._Isinitialized Then
                cancel = True
            End If
        End If

        If Not cancel Then
            Me._XMLDBManager.Save(emergency)
        End If
    End Sub

End Class
