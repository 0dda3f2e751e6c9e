Imports System.IO
Imports Xunit

''' <summary>One test per job of BackupAndRestore.exe &lt;action&gt; &lt;database&gt; &lt;language&gt;, run for real (see AppRun).</summary>
Public Class BackupAndRestoreTests

    ''' <summary>
    ''' Accepting the Save As dialog as proposed must leave a copy named "Shop - Backup.accdb" in
    ''' Home whose text equals the database's, and the process must exit with 1 rather than the 0
    ''' seen on the failure paths.
    ''' </summary>
    <Fact>
    Public Sub BackupWithOkCopiesTheDatabaseAndExitsWithOne()
        Using app As New AppRun()
            app.Start("Backup", app.Db, "English")
            app.Answer("Save As")
            Assert.Equal(1, app.ExitCode())
            Assert.Equal("live database", File.ReadAllText(Path.Combine(app.Home, "Shop - Backup.accdb")))
        End Using
    End Sub

    ''' <summary>
    ''' Two failure runs share one AppRun: a cancelled dialog, then a missing source with the dialog
    ''' accepted. Both exit with 0, and the final check covers both because no .accdb file may
    ''' appear in Home from either run.
    ''' </summary>
    <Fact>
    Public Sub BackupCancelledOrOfAMissingDatabaseWritesNothing()
        Using app As New AppRun()
            app.Start("Backup", app.Db, "English")
            app.Answer("Save As", key:="Escape")
            Assert.Equal(0, app.ExitCode())
            ' The dialog is still accepted here, so only the missing source file can keep the copy
            ' from being written.
            app.Start("Backup", Path.Combine(app.Dir, "Missing.accdb"), "English")
            app.Answer("Save As")
            Assert.Equal(0, app.ExitCode())
            Assert.Empty(Directory.GetFiles(app.Home, "*.accdb"))
        End Using
    End Sub

    ''' <summary>
    ''' The files hold plain text, so comparing the text checks that the backup's content replaced
    ''' the database's without needing a real Access file.
    ''' </summary>
    <Fact>
    Public Sub RestoreCopiesTheBackupOverTheDatabaseAndStartsTheMainApp()
        Using app As New AppRun()
            Dim backup As String = Path.Combine(app.Dir, "Saved.accdb")
            File.WriteAllText(backup, "backed up")
            app.Start("Restore", app.Db, "English")
            app.Answer("Open", backup)
            ' The database is checked only after the success message appears, so the copy is
            ' already finished when the assertion runs.
            app.WaitForWindow("Backup restored successfully")
            Assert.Equal("backed up", File.ReadAllText(app.Db))
            app.Answer("BackupAndRestore")
            Assert.Equal(0, app.ExitCode())
            ' The main app must have been started exactly once, after the message box was
            ' answered.
            Assert.Single(app.MainAppLog())
        End Using
    End Sub

    <Fact>
    Public Sub RestoreInArabicShowsTheMessageRightToLeft()
        Using app As New AppRun()
            Dim backup As String = Path.Combine(app.Dir, "Saved.accdb")
            File.WriteAllText(backup, "backed up")
            app.Start("Restore", app.Db, "Arabic")
            app.Answer("Open", backup)
            ' Waiting for the Arabic text shows that the third argument selects the message
            ' language.
            app.WaitForWindow("تم عمل استرجاع البيانات بنجاح")
            ' Mirrored layout: the OK button sits in the left half of the message box.
            Dim box = app.Bounds("BackupAndRestore"), ok = app.Bounds("OK")
            ' OK's X offset from the box must fall between 0 and half the width (integer
            ' division); for example, a box at X=100 with WIDTH=400 needs OK between X=100 and
            ' X=300.
            Assert.InRange(ok("X") - box("X"), 0, box("WIDTH") \ 2)
            app.Answer("BackupAndRestore")
            Assert.Equal(0, app.ExitCode())
            Assert.Single(app.MainAppLog())
        End Using
    End Sub

    ''' <summary>
    ''' Cancelling the Open dialog still reports an error and still starts the main app, and the
    ''' database keeps its text.
    ''' </summary>
    <Fact>
    Public Sub RestoreCancelledSaysSoAndStillStartsTheMainApp()
        Using app As New AppRun()
            app.Start("Restore", app.Db, "English")
            app.Answer("Open", key:="Escape")
            app.WaitForWindow("Could not restore backup")
            app.Answer("BackupAndRestore")
            Assert.Equal(0, app.ExitCode())
            Assert.Equal("live database", File.ReadAllText(app.Db))
            Assert.Single(app.MainAppLog())
        End Using
    End Sub

    <Fact>
    Public Sub TooFewArgumentsEndAtOnceAndAnUnknownActionKeepsTheFormOpen()
        Using app As New AppRun()
            ' With only two arguments the process exits with 0 without a dialog being answered.
            app.Start("Backup", app.Db)
            Assert.Equal(0, app.ExitCode())
            ' An action that is neither Backup nor Restore shows the FileDialog window but does
            ' not exit.
            app.Start("Compact", app.Db, "English")
            app.WaitForWindow("FileDialog")
            Assert.True(app.Running)
        End Using
    End Sub
End Class
