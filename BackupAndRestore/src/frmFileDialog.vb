''' <summary>
''' Runs a backup or restore of an Access database file, chosen by command-line arguments when the
''' form loads, and then ends the process. Backup asks for a target path with a save dialog and
''' copies the current file there; Restore asks for a backup with an open dialog, copies it over the
''' current file, reports the result and relaunches the main executable. The third argument sets
''' myLanguage, which ArabicUI reads to pick the Arabic or English text in ShowText and to add
''' right-to-left reading to the message boxes. Every ShowMsg overload passes its arguments through
''' to the nine-parameter overload, which builds the ExceptionMessageBox.
''' </summary>
Public Class frmFileDialog
    ''' <summary>
    ''' Set only in the Load handler from the third command-line argument, so ArabicUI, ShowText and
    ''' RTLMessageBoxOption give their answers only after Load has run.
    ''' </summary>
    Dim myLanguage As String = String.Empty

    Private Sub frmFileDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Needs at least three arguments: action, database path and language. With fewer, the
        ' Select is skipped and the End statement terminates the process at once.
        If My.Application.CommandLineArgs.Count > 2 Then
            myLanguage = My.Application.CommandLineArgs(2)
            Select Case Trim(My.Application.CommandLineArgs(0))
                Case "Backup"
                    ' A confirmed backup ends the process with exit code 1. A cancelled or failed
                    ' backup falls through to End instead, so a caller can tell the two apart by
                    ' the exit code.
                    If Backup(My.Application.CommandLineArgs(1)) Then
                        Environment.Exit(1)
                    End If
                Case "Restore"
                    ' Restore relaunches the main application itself, and then the End below
                    ' closes this process.
                    Restore(My.Application.CommandLineArgs(1))
                Case Else
                    ' An unknown action leaves the handler without reaching End, so the form stays
                    ' open.
                    Exit Sub
            End Select
        End If

        End
    End Sub

    ''' <summary>
    ''' Returns True only when the user confirms the save dialog and CreateBackupFile finds the copy
    ''' on disk. Cancelling the dialog returns False without copying anything.
    ''' </summary>
    Private Function Backup(ByVal CurrentFilePath As String) As Boolean
        Dim fdlg As FileDialog = New SaveFileDialog()
        fdlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        fdlg.Filter = "Access 2010 Files (*.accdb)|*.accdb"
        ' Suggests a name built from the current file's base name, so "C:\data\Sales.accdb" gives
        ' "Sales - Backup"; the filter's single entry supplies the .accdb extension.
        fdlg.FileName = String.Format("{0} - Backup", System.IO.Path.GetFileNameWithoutExtension(CurrentFilePath))
        If fdlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            If CreateBackupFile(fdlg.FileName, CurrentFilePath) = False Then
                Return False
            End If
        Else
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' Shows a success or failure message in the chosen language, and relaunches the main
    ''' application in either case, including when the dialog is cancelled.
    ''' </summary>
    Private Sub Restore(ByVal CurrentFilePath As String)
        Dim BackupRestored As Boolean = False
        Dim fdlg As FileDialog = New OpenFileDialog()
        fdlg.Filter = "Access 2010 Files (*.accdb)|*.accdb"
        fdlg.AddExtension = True
        fdlg.CheckPathExists = True
        If fdlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            If RestoreBackupFile(fdlg.FileName, CurrentFilePath) Then
                BackupRestored = True
            End If
        End If
        If BackupRestored Then
            ShowMsg(ShowText("Backup restored successfully", "تم عمل استرجاع البيانات بنجاح"))
        Else
            ShowMsg(ShowText("Could not restore backup", "لم يتم استرجاع البيانات"))
        End If
        RestartMainApp()
    End Sub

    ''' <summary>
    ''' Overwrites any existing file at BackupFilePath. Returns False when the source file is
    ''' missing, and checks for the destination file after the copy before reporting success.
    ''' </summary>
    Private Function CreateBackupFile(ByVal BackupFilePath As String, ByVal CurrentFilePath As String) As Boolean
        Dim FileCreated As Boolean = False

        If My.Computer.FileSystem.FileExists(CurrentFilePath) Then
            My.Computer.FileSystem.CopyFile(CurrentFilePath, BackupFilePath, True)
            If My.Computer.FileSystem.FileExists(BackupFilePath) Then
                FileCreated = True
            End If
        End If
        Return FileCreated

    End Function

    ''' <summary>
    ''' Overwrites the live database with the chosen backup. Unlike CreateBackupFile, it reports
    ''' success as soon as CopyFile returns and does not check the destination afterwards.
    ''' </summary>
    Private Function RestoreBackupFile(ByVal BackupFilePath As String, ByVal CurrentFilePath As String) As Boolean
        Dim copied As Boolean = False
        If My.Computer.FileSystem.FileExists(BackupFilePath) Then
            My.Computer.FileSystem.CopyFile(BackupFilePath, CurrentFilePath, True)
            copied = True
        End If
        Return copied
    End Function

    Private Sub RestartMainApp()
        Dim newProcess As New Process()
        ' Looks for the main executable in this program's own directory, so both executables must
        ' be installed side by side.
        newProcess.StartInfo.FileName = My.Application.Info.DirectoryPath + "\DorraviaERP.EXE "
        newProcess.StartInfo.UseShellExecute = False
        ' Starts the process and returns without waiting for it, so the End in the Load handler
        ' can close this process while the main application runs.
        newProcess.Start()

    End Sub

    Private Function ArabicUI() As Boolean
        ' A case-sensitive prefix test, so "Arabic" selects Arabic while "ar" or "arabic" falls
        ' back to English.
        Return myLanguage.StartsWith("Ar")
    End Function


    ''' <summary>
    ''' Used to pick the message strings in Restore. Both texts are always supplied, and the
    ''' language is settled by ArabicUI when the call is made.
    ''' </summary>
    Public Function ShowText(ByVal englishText As String, ByVal arabicText As String) As String

        If ArabicUI() Then
            Return arabicText
        Else
            Return englishText
        End If
    End Function

    ' Shows an exception dialog.
    Public Sub HandleException(ByVal ex As Exception, ByVal owner As System.Windows.Forms.IWin32Window)
        ' Shows the exception with an OK button and the error symbol. It does not apply
        ' RTLMessageBoxOption, so this dialog reads left to right in either language.
        Dim msbox As New Microsoft.MessageBox.ExceptionMessageBox(ex, Microsoft.MessageBox.ExceptionMessageBoxButtons.OK, Microsoft.MessageBox.ExceptionMessageBoxSymbol.Error)
        msbox.Show(owner)
    End Sub


    ''' <summary>
    ''' Mirrors ArabicUI, so every ShowMsg overload that does not take explicit options shows Arabic
    ''' text right to left.
    ''' </summary>
    Private Function RTLMessageBoxOption() As Microsoft.MessageBox.ExceptionMessageBoxOptions
        If ArabicUI() Then
            Return Microsoft.MessageBox.ExceptionMessageBoxOptions.RtlReading
        Else
            Return Microsoft.MessageBox.ExceptionMessageBoxOptions.None
        End If
    End Function

    Private Function DefaultSymbol() As Microsoft.MessageBox.ExceptionMessageBoxSymbol
        Return Microsoft.MessageBox.ExceptionMessageBoxSymbol.Information
    End Function
    ''' <summary>
    ''' The shortest overload, used by Restore. It shows no caption, an OK button, the Information
    ''' symbol, no check box and no owner window.
    ''' </summary>
    Public Function ShowMsg(ByVal msg As String) As System.Windows.Forms.DialogResult
        Return ShowMsg(msg, Nothing, Microsoft.MessageBox.ExceptionMessageBoxButtons.OK, DefaultSymbol, Microsoft.MessageBox.ExceptionMessageBoxDefaultButton.Button1, False, Nothing, RTLMessageBoxOption(), Nothing)
    End Function

    ' Used when we want to set the caption
    Public Function ShowMsg(ByVal msg As String, ByVal caption As String) As System.Windows.Forms.DialogResult
        Return ShowMsg(msg, caption, Microsoft.MessageBox.ExceptionMessageBoxButtons.OK, DefaultSymbol, Microsoft.MessageBox.ExceptionMessageBoxDefaultButton.Button1, False, Nothing, RTLMessageBoxOption(), Nothing)
    End Function

    ' Used when we want to set buttons + caption
    Public Function ShowMsg(ByVal msg As String, ByVal caption As String, ByVal buttons As Microsoft.MessageBox.ExceptionMessageBoxButtons) As System.Windows.Forms.DialogResult
        Return ShowMsg(msg, caption, buttons, DefaultSymbol, Microsoft.MessageBox.ExceptionMessageBoxDefaultButton.Button1, False, Nothing, RTLMessageBoxOption(), Nothing)
    End Function
    ' Used when we want to set buttons + symbol + caption
    Public Function ShowMsg(ByVal msg As String, ByVal caption As String, ByVal buttons As Microsoft.MessageBox.ExceptionMessageBoxButtons, ByVal symbol As Microsoft.MessageBox.ExceptionMessageBoxSymbol) As System.Windows.Forms.DialogResult
        Return ShowMsg(msg, caption, buttons, symbol, Microsoft.MessageBox.ExceptionMessageBoxDefaultButton.Button1, False, Nothing, RTLMessageBoxOption(), Nothing)
    End Function
    ' Used when we want to set buttons + symbol + default button + caption
    Public Function ShowMsg(ByVal msg As String, ByVal caption As String, ByVal buttons As Microsoft.MessageBox.ExceptionMessageBoxButtons, ByVal symbol As Microsoft.MessageBox.ExceptionMessageBoxSymbol, ByVal defaultButton As Microsoft.MessageBox.ExceptionMessageBoxDefaultButton) As System.Windows.Forms.DialogResult
        Return ShowMsg(msg, caption, buttons, symbol, defaultButton, False, Nothing, RTLMessageBoxOption(), Nothing)
    End Function

    ''' <summary>
    ''' Adds an optional check box. The dialog's DialogResult is returned, and this code does not
    ''' read the check box's state.
    ''' </summary>
    Public Function ShowMsg(ByVal msg As String, ByVal caption As String, ByVal buttons As Microsoft.MessageBox.ExceptionMessageBoxButtons, ByVal symbol As Microsoft.MessageBox.ExceptionMessageBoxSymbol, ByVal defaultButton As Microsoft.MessageBox.ExceptionMessageBoxDefaultButton, ByVal showCheckBox As Boolean, ByVal checkBoxmsg As String) As System.Windows.Forms.DialogResult
        Return ShowMsg(msg, caption, buttons, symbol, defaultButton, showCheckBox, checkBoxmsg, RTLMessageBoxOption(), Nothing)
    End Function
    ''' <summary>
    ''' The caller's options replace RTLMessageBoxOption here, so right-to-left reading is applied
    ''' only if the caller includes it.
    ''' </summary>
    Public Function ShowMsg(ByVal msg As String, ByVal caption As String, ByVal buttons As Microsoft.MessageBox.ExceptionMessageBoxButtons, ByVal symbol As Microsoft.MessageBox.ExceptionMessageBoxSymbol, ByVal defaultButton As Microsoft.MessageBox.ExceptionMessageBoxDefaultButton, ByVal showCheckBox As Boolean, ByVal checkBoxmsg As String, ByVal options As Microsoft.MessageBox.ExceptionMessageBoxOptions) As System.Windows.Forms.DialogResult
        Return ShowMsg(msg, caption, buttons, symbol, defaultButton, showCheckBox, checkBoxmsg, options, Nothing)
    End Function

    ''' <summary>
    ''' Every other overload ends here, where the ExceptionMessageBox is built and shown modally. A
    ''' Nothing owner leaves the dialog without a parent window.
    ''' </summary>
    Public Function ShowMsg(ByVal msg As String, ByVal caption As String, ByVal buttons As Microsoft.MessageBox.ExceptionMessageBoxButtons, ByVal symbol As Microsoft.MessageBox.ExceptionMessageBoxSymbol, ByVal defaultButton As Microsoft.MessageBox.ExceptionMessageBoxDefaultButton, ByVal showCheckBox As Boolean, ByVal checkBoxText As String, ByVal options As Microsoft.MessageBox.ExceptionMessageBoxOptions, ByVal owner As System.Windows.Forms.IWin32Window) As System.Windows.Forms.DialogResult
        Dim mbox As New Microsoft.MessageBox.ExceptionMessageBox(msg, caption, buttons, symbol, defaultButton, options)
        mbox.ShowCheckBox = showCheckBox
        mbox.CheckBoxText = checkBoxText
        Return mbox.Show(owner)
    End Function

    ''' <summary>
    ''' Accepts the standard WinForms message box enums and converts each to its ExceptionMessageBox
    ''' counterpart, so callers need not reference that library's types.
    ''' </summary>
    Public Function ShowMsg(ByVal msg As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal defaultButton As MessageBoxDefaultButton, ByVal options As MessageBoxOptions, ByVal owner As IWin32Window) As DialogResult

        Dim exbuttons As Microsoft.MessageBox.ExceptionMessageBoxButtons
        ' A button value not listed below leaves exbuttons at its zero default.
        Select Case buttons
            Case MessageBoxButtons.AbortRetryIgnore : exbuttons = Microsoft.MessageBox.ExceptionMessageBoxButtons.AbortRetryIgnore
            Case MessageBoxButtons.OK : exbuttons = Microsoft.MessageBox.ExceptionMessageBoxButtons.OK
            Case MessageBoxButtons.OKCancel : exbuttons = Microsoft.MessageBox.ExceptionMessageBoxButtons.OKCancel
            Case MessageBoxButtons.RetryCancel : exbuttons = Microsoft.MessageBox.ExceptionMessageBoxButtons.RetryCancel
            Case MessageBoxButtons.YesNo : exbuttons = Microsoft.MessageBox.ExceptionMessageBoxButtons.YesNo
            Case MessageBoxButtons.YesNoCancel : exbuttons = Microsoft.MessageBox.ExceptionMessageBoxButtons.YesNoCancel
        End Select

        Dim exdefaultButton As Microsoft.MessageBox.ExceptionMessageBoxDefaultButton
        Dim exoptions As Microsoft.MessageBox.ExceptionMessageBoxOptions
        Dim exsymbol As Microsoft.MessageBox.ExceptionMessageBoxSymbol

        ' Stop maps to the Error symbol.
        Select Case icon
            Case MessageBoxIcon.Asterisk : exsymbol = Microsoft.MessageBox.ExceptionMessageBoxSymbol.Asterisk
            Case MessageBoxIcon.Error : exsymbol = Microsoft.MessageBox.ExceptionMessageBoxSymbol.Error
            Case MessageBoxIcon.Exclamation : exsymbol = Microsoft.MessageBox.ExceptionMessageBoxSymbol.Exclamation
            Case MessageBoxIcon.Hand : exsymbol = Microsoft.MessageBox.ExceptionMessageBoxSymbol.Hand
            Case MessageBoxIcon.Information : exsymbol = Microsoft.MessageBox.ExceptionMessageBoxSymbol.Information
            Case MessageBoxIcon.None : exsymbol = Microsoft.MessageBox.ExceptionMessageBoxSymbol.None
            Case MessageBoxIcon.Question : exsymbol = Microsoft.MessageBox.ExceptionMessageBoxSymbol.Question
            Case MessageBoxIcon.Stop : exsymbol = Microsoft.MessageBox.ExceptionMessageBoxSymbol.Error
            Case MessageBoxIcon.Warning : exsymbol = Microsoft.MessageBox.ExceptionMessageBoxSymbol.Warning
        End Select

        ' A default button outside Button1 to Button3 leaves exdefaultButton at its zero default.
        Select Case defaultButton
            Case MessageBoxDefaultButton.Button1 : exdefaultButton = Microsoft.MessageBox.ExceptionMessageBoxDefaultButton.Button1
            Case MessageBoxDefaultButton.Button2 : exdefaultButton = Microsoft.MessageBox.ExceptionMessageBoxDefaultButton.Button2
            Case MessageBoxDefaultButton.Button3 : exdefaultButton = Microsoft.MessageBox.ExceptionMessageBoxDefaultButton.Button3
        End Select

        ' Only the RightAlign and RtlReading flags are copied. Any other MessageBoxOptions flag is
        ' dropped, and the language-based RTL default is not added.
        exoptions = Microsoft.MessageBox.ExceptionMessageBoxOptions.None
        If (options And MessageBoxOptions.RightAlign) <> 0 Then exoptions = exoptions Or Microsoft.MessageBox.ExceptionMessageBoxOptions.RightAlign
        If (options And MessageBoxOptions.RtlReading) <> 0 Then exoptions = exoptions Or Microsoft.MessageBox.ExceptionMessageBoxOptions.RtlReading

        ' Always shows without a check box and passes the caller's owner window through.
        Return ShowMsg(msg, caption, exbuttons, exsymbol, exdefaultButton, False, Nothing, exoptions, owner)
    End Function
End Class
