''' <summary>
''' Loads help.rtf from the application's startup folder into a rich text box when the form opens,
''' and closes the form from a button.
''' </summary>
Public Class FrmHelp


    Private Sub FrmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            'Load help file
            Dim helpFile As String = Application.StartupPath() & _
                       "\help.rtf"

            ' If the file is missing or is not valid rich text, LoadFile throws and only the
            ' message box appears.
            Me.KRichTextBox_Help.LoadFile(helpFile, RichTextBoxStreamType.RichText)

        Catch ex As Exception

            'Reset cursor
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub KBtn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KBtn_Close.Click

        Try

            Me.Close()

        Catch ex As Exception

            'Reset cursor
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)

        End Try

    End Sub

End Class
