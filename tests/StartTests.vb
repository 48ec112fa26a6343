''' <summary>
''' Checks the Converter start directly: creating and then reloading the database, refusing a second
''' start while the lock file exists, and refusing a database of another version. Every successful
''' start is saved, which releases the lock before the folder is deleted.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FirstStartCreatesTheDatabaseAndTheNextStartLoadsIt()
        Using data As New TestDataFolder
            Dim first = data.StartConverter()
            Assert.True(first.DataBaseCreated)
            Assert.Equal("12.9.1", first.DataBaseVersion)
            Assert.Equal(data.Folder, first.DataPath)
            first.Save(False)
            Assert.True(File.Exists(Path.Combine(data.Folder, "DK10501-6Database.xml")))

            Dim second = data.StartConverter()
            Assert.False(second.DataBaseCreated)
            ' Equal mapping counts show that the second start loaded what the first one created.
            Assert.Equal(first.DataSet.tabOrderTypeMapping.Count, second.DataSet.tabOrderTypeMapping.Count)
            Assert.Equal("", second.GeneralSettingsRow.LastImportPath)
            second.Save(False)
        End Using
    End Sub

    <Fact>
    Public Sub StartIsRefusedWhileAnotherCopyHoldsTheLockAndAllowedAfterItsSave()
        Using data As New TestDataFolder
            Dim running = data.StartConverter()

            ' The first converter still holds the lock, so this start throws.
            Dim refused = Assert.Throws(Of Converter.ConverterInitFailedException)(Sub() data.StartConverter())
            Assert.StartsWith("Die Datenbank kann nicht gesperrt werden.", refused.Message)
            ' A refused start saves nothing, so the running copy's lock stays.
            Assert.True(File.Exists(data.LockFile))

            running.Save(False)
            Assert.False(File.Exists(data.LockFile))
            ' Once the lock is gone a new start succeeds; saving it releases the lock again.
            data.StartConverter().Save(False)
        End Using
    End Sub

    <Fact>
    Public Sub DatabaseOfAnotherVersionIsRefusedAndReleasesTheLock()
        Using data As New TestDataFolder
            Dim older = data.StartConverter()
            ' Stores a different version so that the next start must refuse it.
            older.DataSet.tabDataBaseVersion(0).Version = "11.0.0"
            older.Save(False)

            Dim refused = Assert.Throws(Of Converter.ConverterInitFailedException)(Sub() data.StartConverter())
            Assert.Equal("Die Aktualisierung der Datenbank auf Version 12.9.1 ist fehlgeschlagen.", refused.Message)
            ' The refused start removes the lock itself, without any Save.
            Assert.False(File.Exists(data.LockFile))
        End Using
    End Sub

End Class
