''' <summary>
''' The two word lists as the report reads them: tables SOWPODS2 and ENABLE2, each with Word,
''' WordValue and WordLength.
''' </summary>
Public Class DictionaryDataSet
    Inherits DataSet

    Public ReadOnly Property SOWPODS2() As DataTable = AddWordTable("SOWPODS2")

    Public ReadOnly Property ENABLE2() As DataTable = AddWordTable("ENABLE2")

    Private Function AddWordTable(ByVal TableName As String) As DataTable
        Dim Table As DataTable = Tables.Add(TableName)
        Table.Columns.Add("Word", GetType(String))
        Table.Columns.Add("WordValue", GetType(Integer))
        Table.Columns.Add("WordLength", GetType(Integer))
        Return Table
    End Function

End Class

Namespace DictionaryDataSetTableAdapters

    ''' <summary>
    ''' FrmDisplayReport fills the tables itself from ReportSQLStmt; the adapters hold only the
    ''' setting the designer gives them.
    ''' </summary>
    Public Class SOWPODS2TableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill() As Boolean

    End Class

    Public Class ENABLE2TableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill() As Boolean

    End Class

End Namespace
