' Stand-in for Microsoft.MessageBox.ExceptionMessageBox, the message-box library that
' frmFileDialog uses (no package registry serves it). It has only the enums and members
' frmFileDialog calls and shows a real Windows Forms dialog built in code.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.MessageBox

    Public Enum ExceptionMessageBoxButtons
        OK
        OKCancel
        YesNo
        YesNoCancel
        AbortRetryIgnore
        RetryCancel
    End Enum

    Public Enum ExceptionMessageBoxSymbol
        None
        Information
        Asterisk
        [Error]
        Exclamation
        Hand
        Question
        Warning
    End Enum

    Public Enum ExceptionMessageBoxDefaultButton
        Button1
        Button2
        Button3
    End Enum

    <Flags()>
    Public Enum ExceptionMessageBoxOptions
        None = 0
        RightAlign = 1
        RtlReading = 2
    End Enum

    Public Class ExceptionMessageBox
        Private ReadOnly text As String
        Private ReadOnly caption As String
        Private ReadOnly buttons As ExceptionMessageBoxButtons
        Private ReadOnly symbol As ExceptionMessageBoxSymbol
        Private ReadOnly defaultButton As ExceptionMessageBoxDefaultButton
        Private ReadOnly options As ExceptionMessageBoxOptions

        Public Property ShowCheckBox As Boolean
        Public Property CheckBoxText As String

        ''' <summary>Shows the exception's message.</summary>
        Public Sub New(ByVal exception As Exception, ByVal buttons As ExceptionMessageBoxButtons, ByVal symbol As ExceptionMessageBoxSymbol)
            ' Only the exception's own Message is shown in this stub, unlike the library's box,
            ' which also lists the messages of the inner exceptions.
            Me.New(exception.Message, Nothing, buttons, symbol, ExceptionMessageBoxDefaultButton.Button1, ExceptionMessageBoxOptions.None)
        End Sub

        Public Sub New(ByVal text As String, ByVal caption As String, ByVal buttons As ExceptionMessageBoxButtons, ByVal symbol As ExceptionMessageBoxSymbol, ByVal defaultButton As ExceptionMessageBoxDefaultButton, ByVal options As ExceptionMessageBoxOptions)
            Me.text = text
            Me.caption = caption
            Me.buttons = buttons
            Me.symbol = symbol
            Me.defaultButton = defaultButton
            Me.options = options
        End Sub

        ''' <summary>Shows the dialog modally and returns the result of the button clicked.</summary>
        Public Function Show(ByVal owner As IWin32Window) As DialogResult
            Using dlg As New Form()
                dlg.Text = If(String.IsNullOrEmpty(caption), Application.ProductName, caption)
                dlg.FormBorderStyle = FormBorderStyle.FixedDialog
                dlg.MinimizeBox = False
                dlg.MaximizeBox = False
                dlg.ShowInTaskbar = False
                dlg.StartPosition = If(owner Is Nothing, FormStartPosition.CenterScreen, FormStartPosition.CenterParent)
                dlg.AutoSize = True
                dlg.AutoSizeMode = AutoSizeMode.GrowAndShrink
                ' Right-to-left reading: the texts read right to left and the layout is mirrored by hand
                ' (icon on the right, buttons on the left), the same on every platform.
                Dim rtl As Boolean = (options And ExceptionMessageBoxOptions.RtlReading) <> 0
                Dim reading As RightToLeft = If(rtl, RightToLeft.Yes, RightToLeft.No)
                dlg.RightToLeft = reading

                Dim outer As New FlowLayoutPanel With {.AutoSize = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .Padding = New Padding(10), .RightToLeft = RightToLeft.No}
                Dim grid As New TableLayoutPanel With {.AutoSize = True, .ColumnCount = 2, .RightToLeft = RightToLeft.No}
                Dim symbolImage As Icon = SymbolIcon()
                If symbolImage IsNot Nothing Then
                    grid.Controls.Add(New PictureBox With {.Image = symbolImage.ToBitmap(), .SizeMode = PictureBoxSizeMode.AutoSize, .Margin = New Padding(6)}, If(rtl, 1, 0), 0)
                End If
                Dim message As New Label With {.Text = text, .AutoSize = True, .MaximumSize = New Size(420, 0), .Margin = New Padding(3, 8, 3, 10), .RightToLeft = reading}
                If (options And ExceptionMessageBoxOptions.RightAlign) <> 0 Then message.TextAlign = ContentAlignment.TopRight
                grid.Controls.Add(message, If(rtl, 0, 1), 0)

                If ShowCheckBox Then
                    ' The check box's state is never read back in this stub, unlike the library,
                    ' whose box reports it after Show through IsCheckBoxChecked.
                    grid.Controls.Add(New CheckBox With {.Text = CheckBoxText, .AutoSize = True, .RightToLeft = reading}, If(rtl, 0, 1), 1)
                End If

                Dim row As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .RightToLeft = RightToLeft.No,
                    .Anchor = If(rtl, AnchorStyles.Left, AnchorStyles.Right), .FlowDirection = If(rtl, FlowDirection.RightToLeft, FlowDirection.LeftToRight)}
                Dim clicked As DialogResult() = ButtonResults()
                For Each result As DialogResult In clicked
                    ' Captions are the DialogResult names such as "OK" or "Yes" in this stub, not
                    ' the library's localized button texts.
                    row.Controls.Add(New Button With {.Text = result.ToString(), .DialogResult = result})
                Next
                outer.Controls.Add(grid)
                outer.Controls.Add(row)
                dlg.Controls.Add(outer)

                ' Escape gives Cancel where there is such a button, or the only button there is.
                Dim cancelIndex As Integer = Array.IndexOf(clicked, DialogResult.Cancel)
                If cancelIndex < 0 AndAlso clicked.Length = 1 Then cancelIndex = 0
                If cancelIndex >= 0 Then dlg.CancelButton = CType(row.Controls(cancelIndex), IButtonControl)
                Dim defaultControl As Control = row.Controls(Math.Min(CInt(defaultButton), clicked.Length - 1))
                dlg.AcceptButton = CType(defaultControl, IButtonControl)
                dlg.ActiveControl = defaultControl

                Return dlg.ShowDialog(owner)
            End Using
        End Function

        Private Function ButtonResults() As DialogResult()
            Select Case buttons
                Case ExceptionMessageBoxButtons.OKCancel : Return {DialogResult.OK, DialogResult.Cancel}
                Case ExceptionMessageBoxButtons.YesNo : Return {DialogResult.Yes, DialogResult.No}
                Case ExceptionMessageBoxButtons.YesNoCancel : Return {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
                Case ExceptionMessageBoxButtons.AbortRetryIgnore : Return {DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore}
                Case ExceptionMessageBoxButtons.RetryCancel : Return {DialogResult.Retry, DialogResult.Cancel}
                Case Else : Return {DialogResult.OK}
            End Select
        End Function

        Private Function SymbolIcon() As Icon
            Select Case symbol
                Case ExceptionMessageBoxSymbol.Information, ExceptionMessageBoxSymbol.Asterisk : Return SystemIcons.Information
                Case ExceptionMessageBoxSymbol.Error, ExceptionMessageBoxSymbol.Hand : Return SystemIcons.Error
                Case ExceptionMessageBoxSymbol.Exclamation, ExceptionMessageBoxSymbol.Warning : Return SystemIcons.Warning
                Case ExceptionMessageBoxSymbol.Question : Return SystemIcons.Question
                Case Else : Return Nothing
            End Select
        End Function
    End Class
End Namespace
