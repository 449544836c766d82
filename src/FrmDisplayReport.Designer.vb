<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDisplayReport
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
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDisplayReport))
        Me.SOWPODS2BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DictionaryDataSet = New Scrabble_WordsWithFriends_Dictionary.DictionaryDataSet()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.SOWPODS2TableAdapter = New Scrabble_WordsWithFriends_Dictionary.DictionaryDataSetTableAdapters.SOWPODS2TableAdapter()
        Me.EnablE2TableAdapter = New Scrabble_WordsWithFriends_Dictionary.DictionaryDataSetTableAdapters.ENABLE2TableAdapter()
        CType(Me.SOWPODS2BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DictionaryDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SOWPODS2BindingSource
        '
        Me.SOWPODS2BindingSource.DataMember = "SOWPODS2"
        Me.SOWPODS2BindingSource.DataSource = Me.DictionaryDataSet
        '
        'DictionaryDataSet
        '
        Me.DictionaryDataSet.DataSetName = "DictionaryDataSet"
        Me.DictionaryDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DictionaryDataSet"
        ReportDataSource1.Value = Me.SOWPODS2BindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "Scrabble_WordsWithFriends_Dictionary.Report.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(734, 412)
        Me.ReportViewer1.TabIndex = 0
        '
        'SOWPODS2TableAdapter
        '
        Me.SOWPODS2TableAdapter.ClearBeforeFill = True
        '
        'EnablE2TableAdapter
        '
        Me.EnablE2TableAdapter.ClearBeforeFill = True
        '
        'FrmDisplayReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 412)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmDisplayReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Scrabble + WordsWithFriends Dictionary - Report"
        CType(Me.SOWPODS2BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DictionaryDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents SOWPODS2BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SOWPODS2TableAdapter As Scrabble_WordsWithFriends_Dictionary.DictionaryDataSetTableAdapters.SOWPODS2TableAdapter
    Friend WithEvents DictionaryDataSet As Scrabble_WordsWithFriends_Dictionary.DictionaryDataSet
    Friend WithEvents EnablE2TableAdapter As Scrabble_WordsWithFriends_Dictionary.DictionaryDataSetTableAdapters.ENABLE2TableAdapter
End Class
