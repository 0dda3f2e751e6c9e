' Stand-in for DorraviaERP.EXE, the ERP's main program (not in this repository) that
' frmFileDialog.RestartMainApp starts from BackupAndRestore's folder. It shows that it was started
' by appending a line with the time and its arguments to DorraviaERP.log beside itself, then exits.
Imports System.IO
Imports System.Reflection

Module Program
    Sub Main(ByVal args() As String)
        Dim log As String = Path.Combine(Path.GetDirectoryName(Assembly.GetEntryAssembly().Location), "DorraviaERP.log")
        File.AppendAllText(log, String.Format("{0:o} started, arguments: [{1}]{2}", DateTime.Now, String.Join(" ", args), Environment.NewLine))
    End Sub
End Module
