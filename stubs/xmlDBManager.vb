' Stand-in for the maker's library ixnoviaUniversal (not to be had): a data set kept in an XML file
' in the data folder, guarded by a lock file next to it.
Namespace ixnoviaUniversal

    Public Class xmlDBManager

        Public Delegate Sub CreateDataBaseCallback(ByVal dataSetToFill As DataSet)
        Public Delegate Function UpdateDataBaseCallback(ByVal dataBaseFileName As String, ByVal currentVersion As String,
                                                        ByVal requiredVersion As String) As Boolean

        Public Class DataBaseCanNotLockException
            Inherits ApplicationException
            Public Sub New(ByVal message As String)
                MyBase.New(message)
            End Sub
        End Class

        Public Class DataBaseCanNotUnlockException
            Inherits ApplicationException
            Public Sub New(ByVal message As String)
                MyBase.New(message)
            End Sub
        End Class

        Public Class UserAbortedException
            Inherits ApplicationException
        End Class

        Public Class DataBaseUpdateException
            Inherits ApplicationException
            Public Sub New(ByVal message As String)
                MyBase.New(message)
            End Sub
        End Class

        Public Class DataBaseCreateException
            Inherits ApplicationException
            Public Sub New(ByVal message As String)
                MyBase.New(message)
            End Sub
        End Class

        Private ReadOnly _DataSet As DataSet
        Private ReadOnly _DataBaseFile As String
        Private ReadOnly _LockFile As String
        Private ReadOnly _RequiredVersion As String
        Private ReadOnly _Create As CreateDataBaseCallback
        Private ReadOnly _Update As UpdateDataBaseCallback

        ''' <summary>Opens the database read-only instead of failing when another copy holds the lock.</summary>
        Public Property LoadWhenLocked As Boolean
        Public ReadOnly Property DataPath As String
        Public ReadOnly Property DataBaseCreated As Boolean
        Public ReadOnly Property IsReadonly As Boolean

        ''' <summary>
        ''' The data folder is the value DataPath under HKEY_CURRENT_USER\registryPath, else the
        ''' program's folder; it is created when missing.
        ''' </summary>
        Public Sub New(ByVal registryPath As String, ByVal dataSet As DataSet, ByVal dataBaseFileName As String,
                       ByVal requiredVersion As String, ByVal lockFileName As String,
                       ByVal create As CreateDataBaseCallback, ByVal update As UpdateDataBaseCallback)
            Dim folder As String = ""
            Using key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(registryPath)
                If key IsNot Nothing Then folder = CStr(key.GetValue("DataPath", ""))
            End Using
            If folder.Length = 0 Then folder = AppDomain.CurrentDomain.BaseDirectory
            Directory.CreateDirectory(folder)

            _DataPath = folder
            _DataSet = dataSet
            _DataBaseFile = Path.Combine(folder, dataBaseFileName)
            _LockFile = Path.Combine(folder, lockFileName)
            _RequiredVersion = requiredVersion
            _Create = create
            _Update = update
        End Sub

        ''' <summary>
        ''' Takes the lock, then creates the database through the create callback or reads it and
        ''' hands a version other than the required one to the update callback. A failure releases
        ''' the lock again.
        ''' </summary>
        Public Sub Load()
            Try
                Using lockStream As New FileStream(_LockFile, FileMode.CreateNew, FileAccess.Write)
                    Dim owner = Text.Encoding.UTF8.GetBytes(Environment.MachineName & " " & Environment.UserName & " " & Now.ToString)
                    lockStream.Write(owner, 0, owner.Length)
                End Using
                _IsReadonly = False
            Catch ex As IOException When File.Exists(_LockFile)
                If Not LoadWhenLocked Then
                    Throw New DataBaseCanNotLockException("Die Sperrdatei " & _LockFile & " ist bereits vorhanden.")
                End If
                _IsReadonly = True
            End Try

            Try
                If Not File.Exists(_DataBaseFile) Then
                    Try
                        _Create(_DataSet)
                        If Not _IsReadonly Then _DataSet.WriteXml(_DataBaseFile)
                    Catch ex As Exception
                        Throw New DataBaseCreateException(ex.Message)
                    End Try
                    _DataBaseCreated = True
                Else
                    _DataSet.ReadXml(_DataBaseFile)
                    _DataSet.AcceptChanges()
                    Dim version = CStr(_DataSet.Tables("tabDataBaseVersion").Rows(0)("Version"))
                    If version <> _RequiredVersion AndAlso Not _Update(_DataBaseFile, version, _RequiredVersion) Then
                        Throw New DataBaseUpdateException("Version " & version & " statt " & _RequiredVersion)
                    End If
                End If
            Catch
                If Not _IsReadonly Then File.Delete(_LockFile)
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Writes the data set to the database file and releases the lock; does nothing when
        ''' read-only. An emergency save is written the same way.
        ''' </summary>
        Public Sub Save(ByVal emergency As Boolean)
            If _IsReadonly Then Return
            _DataSet.WriteXml(_DataBaseFile)
            Try
                File.Delete(_LockFile)
            Catch ex As Exception
                Throw New DataBaseCanNotUnlockException(ex.Message)
            End Try
        End Sub

    End Class

End Namespace
