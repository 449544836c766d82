' Fills the word-list table chosen on the startup form with rows from the shared database
' connection, then passes the startup form's search settings to a local report as seven caption
' parameters and redraws it. Control runs from the startup form's radio buttons to the binding
' source and table, then through ReportSQLStmt and the adapter to the report. The connection must
' be open before the fill, and the parameters must be set before RefreshReport. On success the
' connection is left open; it is closed only when an error is caught.
Imports Microsoft.Reporting.WinForms 'Necessary for report parameters

Public Class FrmDisplayReport

    Private Sub FrmDisplayReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            'Select appropriate word list
            If FrmStartup.Krb_SOWPODS.Checked = True Then

                ' DataMember chooses which DictionaryDataSet table the report reads, so it must
                ' name the same table that the fill below loads.
                Me.SOWPODS2BindingSource.DataMember = "SOWPODS2"

            Else

                Me.SOWPODS2BindingSource.DataMember = "ENABLE2"

            End If

            'Open connection to DB
            Cursor.Current = Cursors.WaitCursor

            ' Opening only when closed lets an already-open shared connection be reused without an
            ' exception.
            If DataBaseConnector.State = ConnectionState.Closed Then
                DataBaseConnector.Open()
            End If


            'Set up command and data adapter objects and sql statement
            Dim DBCommand As New OleDb.OleDbCommand(ReportSQLStmt, DataBaseConnector)
            ' The adapter runs ReportSQLStmt through DBCommand, and Fill leaves an already-open
            ' connection open.
            Dim DBDataAdapter As New OleDb.OleDbDataAdapter(DBCommand)


            'Clear and fill dataset
            If FrmStartup.Krb_SOWPODS.Checked = True Then
                ' Clearing first stops Fill from adding this search's rows to those left by an
                ' earlier report.
                Me.DictionaryDataSet.SOWPODS2.Clear()
                DBDataAdapter.Fill(Me.DictionaryDataSet.SOWPODS2)
            Else
                Me.DictionaryDataSet.ENABLE2.Clear()
                DBDataAdapter.Fill(Me.DictionaryDataSet.ENABLE2)
            End If


            'Set up report parameters
            Dim reportParameters(6) As ReportParameter


            'SearchFor
            reportParameters(0) = New ReportParameter("SearchFor", "Search For: " & FrmStartup.KTxt_SearchFor.Text, True)

            'WordLetterMatch
            If FrmStartup.KRb_Exact.Checked = True Then
                ' The array's upper bound of 6 gives seven slots, indices 0 to 6, one per
                ' parameter. Each value is the whole caption text, label included, and the True
                ' argument marks the parameter as visible.
                reportParameters(1) = New ReportParameter("WordLetterMatch", "Word/Letter Match: Exact word match", True)
            ElseIf FrmStartup.Krb_BeginsWith.Checked = True Then
                reportParameters(1) = New ReportParameter("WordLetterMatch", "Word/Letter Match: Begins with", True)
            ElseIf FrmStartup.Krb_EndsWith.Checked = True Then
                reportParameters(1) = New ReportParameter("WordLetterMatch", "Word/Letter Match: Ends with", True)
            ElseIf FrmStartup.Krb_Contains.Checked = True Then
                reportParameters(1) = New ReportParameter("WordLetterMatch", "Word/Letter Match: Contains", True)
            ElseIf FrmStartup.krb_Anagram.Checked = True Then
                reportParameters(1) = New ReportParameter("WordLetterMatch", "Word/Letter Match: Anagram", True)
            ElseIf FrmStartup.Krb_AnagramPlus.Checked = True Then
                reportParameters(1) = New ReportParameter("WordLetterMatch", "Word/Letter Match: Anagram+", True)
            End If

            'SortOrder
            If FrmStartup.Krb_Alphabetical.Checked = True Then
                reportParameters(2) = New ReportParameter("SortOrder", "Sort Order: Alphabetical", True)
            ElseIf FrmStartup.Krb_WordValue.Checked = True Then
                reportParameters(2) = New ReportParameter("SortOrder", "Sort Order: Word Value", True)
            End If

            'WordList
            If FrmStartup.Krb_SOWPODS.Checked = True Then
                reportParameters(3) = New ReportParameter("WordList", "Word List: SOWPODS", True)
            ElseIf FrmStartup.Krb_ENABLE.Checked = True Then
                reportParameters(3) = New ReportParameter("WordList", "Word List: ENABLE", True)
            End If

            'WordLengthFilter
            reportParameters(4) = New ReportParameter("WordLengthFilter", "Word length filter: " & FrmStartup.Kcbo_WordLengthCondition.Text & " " & FrmStartup.KCbo_LengthValue.Text, True)

            'WordValueFilter
            reportParameters(5) = New ReportParameter("WordValueFilter", "Word Value filter: " & FrmStartup.Kcbo_WordValueCondition.Text & " " & FrmStartup.KCbo_WordValue.Text, True)

            'WordsFound
            reportParameters(6) = New ReportParameter("WordsFound", FrmStartup.KLabel_FeedBack.Text, True)

            'Add report parameters to report
            Me.ReportViewer1.LocalReport.SetParameters(reportParameters)

            'Update display
            Me.ReportViewer1.RefreshReport()

            'Reset cursor
            Cursor.Current = Cursors.Default

        Catch ex As Exception

            'Reset cursor
            Cursor.Current = Cursors.Default
            ' After a failure, closing the connection means the State check above reopens it the
            ' next time the form loads.
            MsgBox(ex.Message)

            If DataBaseConnector.State = ConnectionState.Open Then
                DataBaseConnector.Close()
            End If

        End Try
    End Sub

End Class
