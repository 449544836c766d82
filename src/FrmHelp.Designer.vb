<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmHelp))
        Me.KRichTextBox_Help = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox()
        Me.KBtn_Close = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SuspendLayout()
        '
        'KRichTextBox_Help
        '
        Me.KRichTextBox_Help.Location = New System.Drawing.Point(13, 13)
        Me.KRichTextBox_Help.Name = "KRichTextBox_Help"
        Me.KRichTextBox_Help.ReadOnly = True
        Me.KRichTextBox_Help.Size = New System.Drawing.Size(709, 356)
        Me.KRichTextBox_Help.TabIndex = 0
        Me.KRichTextBox_Help.Text = ""
        '
        'KBtn_Close
        '
        Me.KBtn_Close.Location = New System.Drawing.Point(659, 375)
        Me.KBtn_Close.Name = "KBtn_Close"
        Me.KBtn_Close.Size = New System.Drawing.Size(63, 25)
        Me.KBtn_Close.TabIndex = 7
        Me.KBtn_Close.Values.Text = "&Close"
        '
        'FrmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 412)
        Me.Controls.Add(Me.KBtn_Close)
        Me.Controls.Add(Me.KRichTextBox_Help)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Scrabble + WordsWithFriends Dictionary - Help"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KRichTextBox_Help As ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
    Friend WithEvents KBtn_Close As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
