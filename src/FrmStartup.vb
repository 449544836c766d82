' Runs a word-list search form over an OLE DB database. The search handler validates the input and
' builds one LIKE query against table SOWPODS2 or ENABLE2 from the chosen match mode, value and
' length filters and sort order. It lays the results out five per grid row as WORD-VALUE. The two
' anagram modes go to AnagramSearch instead, which scans candidate words, copies matches into
' table Anagram_Match and reads them back sorted. Both paths share DataBaseConnector, opening it
' only when it is closed, and keep their final query in ReportSQLStmt before the print button
' opens FrmDisplayReport.
Imports System.Data.OleDb

Public Class FrmStartup

    ''' <summary>
    ''' End stops the whole application at once, without raising the form's closing events.
    ''' </summary>
    Private Sub KBtn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KBtn_Exit.Click

        End

    End Sub

    ''' <summary>
    ''' Sets the same defaults that the Clear button restores: exact match, no length or value
    ''' filter, alphabetical order, the SOWPODS list and Equal conditions; the caption adds the
    ''' product version after three spaces.
    ''' </summary>
    Private Sub FrmStartup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            KTxt_SearchFor.Text = ""
            ' Checking this raises KRb_Exact_CheckedChanged, which enables the filter group.
            KRb_Exact.Checked = True
            KCbo_LengthValue.Text = "ALL"
            KCbo_WordValue.Text = "ALL"
            Krb_Alphabetical.Checked = True
            ' Checking this raises the dictionary CheckedChanged handlers, which show the matching
            ' picture and clear the grid and feedback label.
            Krb_SOWPODS.Checked = True
            Me.Text = "Scrabble + WordsWithFriends Dictionary" & Space(3) & Application.ProductVersion
            ProgressBar.Visible = False
            KLabel_FeedBack.Text = ""
            Kcbo_WordLengthCondition.Text = "Equal"
            Kcbo_WordValueCondition.Text = "Equal"
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Builds and runs a single SELECT for the four pattern modes and fills the grid; the anagram
    ''' modes leave early through AnagramSearch.
    ''' </summary>
    Private Sub KBtn_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KBtn_Search.Click

        Dim Cmd As OleDbCommand
        Dim SqlStmt1 As String
        Dim SqlStmt2 As String
        Dim WildString As String
        Dim SortString As String
        Dim rdr As OleDbDataReader
        Dim index0 As Integer
        Dim WordValueFilter As String
        Dim WordLengthFilter As String

        Try
            ' Results live on the word list tab, so a search leaves the Meaning tab.
            Me.TabControl.SelectTab(TabPage_WordList)
            KLabel_FeedBack.Text = ""
            KDGV_Matches.Rows.Clear()
            ' Normalising the box itself means the text the Print button later checks is the
            ' trimmed, upper-case form.
            KTxt_SearchFor.Text = UCase(Trim(KTxt_SearchFor.Text))

            ' Length bounds are checked on the trimmed text, and '?' and '*' count toward the 15,
            ' so 'C?T' passes as three characters.
            If KTxt_SearchFor.TextLength = 0 Or KTxt_SearchFor.TextLength > 15 Then
                MsgBox("Scrabble Word must contain at least 1 letter and not more than 15 letters!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Input word error")
                Exit Sub
            End If


            ' And binds tighter than Or, so this reads (not alphabetic and Anagram) or (not
            ' alphabetic and AnagramPlus); the pattern modes accept any characters, including the
            ' wildcards.
            If Not IsAlphabetic(KTxt_SearchFor.Text) And krb_Anagram.Checked Or Not IsAlphabetic(KTxt_SearchFor.Text) And Krb_AnagramPlus.Checked Then
                MsgBox("Search string for Anagram must not contain non-alphabetic characters!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Input word error")
                Exit Sub
            End If


            SqlStmt1 = ""
            SqlStmt2 = ""
            WildString = ""
            SortString = ""
            WordValueFilter = ""
            WordLengthFilter = ""

            ' SqlStmt2 opens three parentheses and closes one around Word; SortString later closes
            ' the other two after any filters, e.g. WHERE (((Word) Like 'CAT' AND (WordValue) =5))
            ' ORDER BY Word;
            If Krb_SOWPODS.Checked = True Then
                SqlStmt2 = "SELECT Word, WordValue, WordLength FROM (SOWPODS2) WHERE (((Word) "
            Else
                If Krb_ENABLE.Checked = True Then
                    SqlStmt2 = "SELECT Word, WordValue, WordLength FROM (ENABLE2) WHERE (((Word) "
                End If
            End If

            If KRb_Exact.Checked = True Then
                ' Single quotes are doubled so the search text stays inside the SQL string
                ' literal; Exact still uses LIKE, so the user wildcards mapped below keep working,
                ' e.g. 'C?T' matches CAT and COT.
                WildString = "Like '" & Replace(UCase(Trim(KTxt_SearchFor.Text)), "'", "''") & "'"
            Else
                If Krb_BeginsWith.Checked = True Then
                    WildString = "Like '" & Replace(UCase(Trim(KTxt_SearchFor.Text)), "'", "''") & "%'"
                Else
                    If Krb_EndsWith.Checked = True Then
                        WildString = "Like '%" & Replace(UCase(Trim(KTxt_SearchFor.Text)), "'", "''") & "'"
                    Else
                        If Krb_Contains.Checked = True Then
                            WildString = "Like '%" & Replace(UCase(Trim(KTxt_SearchFor.Text)), "'", "''") & "%'"
                        Else
                            If krb_Anagram.Checked = True Then
                                ' The anagram modes leave through here. AnagramSearch builds its
                                ' own queries, fills the grid and sets ReportSQLStmt, and the
                                ' length and value filters are not applied.
                                AnagramSearch(Trim(KTxt_SearchFor.Text), 1)

                                Me.Cursor = Cursors.Default
                                Exit Sub
                            Else
                                If Krb_AnagramPlus.Checked = True Then
                                    AnagramSearch(Trim(KTxt_SearchFor.Text), 2)

                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Maps the user wildcards to the LIKE ones: '?' becomes '_' for one character and '*'
            ' becomes '%' for any run. For example, Begins With 'CA?' becomes Like 'CA_%'.
            WildString = Replace(Replace(WildString, "?", "_"), "*", "%")

            ' Whichever sort option is checked supplies the two closing parentheses that balance
            ' SqlStmt2, so the filters must come before it.
            If Krb_Alphabetical.Checked = True Then
                SortString = ")) ORDER BY Word;"
            End If
            If Krb_WordValue.Checked = True Then
                SortString = ")) ORDER BY WordValue DESC;"
            End If

            'WordValueFilter
            If KCbo_WordValue.Text <> "ALL" Then
                Select Case Kcbo_WordValueCondition.Text
                    Case "Equal"
                        WordValueFilter = " AND (WordValue) =" & Val(KCbo_WordValue.Text)
                    Case "Less Than"
                        WordValueFilter = " AND (WordValue) <" & Val(KCbo_WordValue.Text)
                    Case "Greater Than"
                        WordValueFilter = " AND (WordValue) >" & Val(KCbo_WordValue.Text)
                End Select
            Else
                WordValueFilter = ""
            End If

            'WordLengthFilter
            If KCbo_LengthValue.Text <> "ALL" Then
                ' Same pattern as the value filter, e.g. Less Than with 4 adds ' AND (WordLength)
                ' <4', giving words of one to three letters.
                Select Case Kcbo_WordLengthCondition.Text
                    Case "Equal"
                        WordLengthFilter = " AND (WordLength) =" & Val(KCbo_LengthValue.Text)
                    Case "Less Than"
                        WordLengthFilter = " AND (WordLength) <" & Val(KCbo_LengthValue.Text)
                    Case "Greater Than"
                        WordLengthFilter = " AND (WordLength) >" & Val(KCbo_LengthValue.Text)
                End Select
            Else
                WordLengthFilter = ""
            End If

            'SqlStmt1
            SqlStmt1 = SqlStmt2 & WildString & WordValueFilter & WordLengthFilter & SortString

            'Report
            ReportSQLStmt = SqlStmt1

            KDGV_Matches.Rows.Clear()
            ' WaitCursor stays on until the reader is done or an error is shown.
            Cursor.Current = Cursors.WaitCursor

            'open connection
            If DataBaseConnector.State = ConnectionState.Closed Then
                ' The shared connection is opened only when closed and is left open afterwards for
                ' the next search.
                DataBaseConnector.Open()
            End If

            Cmd = New OleDbCommand(SqlStmt1, DataBaseConnector)
            rdr = Cmd.ExecuteReader

            KLabel_FeedBack.Text = ""
            ProgressBar.Minimum = 0
            ' The bar counts rows read and wraps back to 0 just below this maximum, so its Value
            ' never goes past Maximum however many words match.
            ProgressBar.Maximum = 267751
            ProgressBar.Value = 0

            Try
                Do
                    ProgressBar.Visible = True
                    ' Each pass adds a grid row before knowing whether any word remains, then
                    ' fills up to five cells as WORD-VALUE, so the last row may be partly or
                    ' wholly empty.
                    Dim Row As Integer = KDGV_Matches.Rows.Add
                    For index0 = 0 To 4
                        If rdr.Read = True Then
                            KDGV_Matches.Rows(Row).Cells(index0).Value = rdr("Word") & "-" & rdr("WordValue")
                            ProgressBar.Value += 1
                            If ProgressBar.Value > ProgressBar.Maximum - 1 Then
                                ProgressBar.Value = 0
                            End If
                        Else
                            ProgressBar.Visible = False
                            ' The number of words shown is five per full row plus the cells filled
                            ' in this row. For 7 matches, row 0 takes five, row 1 takes two and
                            ' the read fails at index0 2, giving 1*5+2 = 7. With no matches it
                            ' gives 0*5+0 = 0.
                            KLabel_FeedBack.Text = Row * 5 + index0 & " word(s) found!"
                            rdr.Close()

                            ' This is where the loop normally ends: HasRows stays True once the
                            ' reader had any row, so the failed Read ends it rather than the loop
                            ' condition.
                            Exit Sub
                        End If
                    Next
                Loop While rdr.HasRows
            Catch ex As Exception
                ' A read or grid error shows its message, hides the bar and closes the reader
                ' before leaving.
                MsgBox(ex.Message)

                ProgressBar.Visible = False
                rdr.Close()
                Exit Sub
            End Try

            rdr.Close()

            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the Load defaults and empties results and feedback, which also makes Print refuse
    ''' until the next search.
    ''' </summary>
    Private Sub KBtn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KBtn_Clear.Click

        Try

            KDGV_Matches.Rows.Clear()
            KRb_Exact.Checked = True
            KCbo_LengthValue.Text = "ALL"
            KCbo_WordValue.Text = "ALL"
            Krb_Alphabetical.Checked = True
            Krb_SOWPODS.Checked = True
            ProgressBar.Visible = False
            KTxt_SearchFor.Text = ""
            KLabel_FeedBack.Text = ""
            Kcbo_WordLengthCondition.Text = "Equal"
            Kcbo_WordValueCondition.Text = "Equal"
            KTxt_SearchFor.Focus()

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' With Flag 1, finds exact anagrams of WordToCheck among words of the same length. With Flag
    ''' 2, finds words no longer than WordToCheck whose letters can all be taken from it, each used
    ''' no more often than it appears there. Matches go into Anagram_Match, which is emptied first,
    ''' and are then read back in the chosen order and shown like the pattern search.
    ''' </summary>
    Private Sub AnagramSearch(ByRef WordToCheck As String, ByRef Flag As Integer)

        Dim Cmd As OleDbCommand
        Dim Cmd2 As OleDbCommand
        Dim rdr As OleDbDataReader
        Dim CandidateWord As String
        Dim SortedWord2Check As String
        Dim SqlStmt1 As String
        Dim SqlStmt2 As String
        Dim Pos As Integer
        Dim LetterFound As Boolean
        Dim rdr2 As OleDbDataReader
        Dim FieldString As String
        Dim ValueString As String
        Dim Row As Integer
        Dim index0 As Integer

        Try
            Cursor.Current = Cursors.WaitCursor

            WordToCheck = Trim(WordToCheck)

            ' Anagram_Match holds only the current search's matches, so it is emptied before the
            ' scan.
            SqlStmt1 = "DELETE Anagram_Match.* FROM Anagram_Match;"

            If DataBaseConnector.State = ConnectionState.Closed Then
                DataBaseConnector.Open()
            End If
            Cmd = New OleDbCommand(SqlStmt1, DataBaseConnector)
            Cmd.ExecuteNonQuery()


            ' The SQL prefilters by length (equal for Flag 1, up to the search length for Flag 2),
            ' so the letter test only sees possible candidates.
            If Krb_SOWPODS.Checked = True Then
                If Flag = 1 Then
                    SqlStmt1 = "SELECT Word, WordValue, WordLength From SOWPODS2 Where (WordLength = " & Len(WordToCheck) & ") ORDER BY Word;"
                Else
                    SqlStmt1 = "SELECT Word, WordValue, WordLength From SOWPODS2 Where (WordLength <= " & Len(WordToCheck) & ") ORDER BY Word;"
                End If
            Else
                If Krb_ENABLE.Checked = True Then
                    If Flag = 1 Then
                        SqlStmt1 = "SELECT Word, WordValue, WordLength From ENABLE2 Where (WordLength = " & Len(WordToCheck) & ") ORDER BY Word;"
                    Else
                        SqlStmt1 = "SELECT Word, WordValue, WordLength From ENABLE2 Where (WordLength <= " & Len(WordToCheck) & ") ORDER BY Word;"
                    End If
                End If
            End If

            ProgressBar.Minimum = 0
            ProgressBar.Maximum = 267751
            ProgressBar.Value = 0
            ProgressBar.Visible = True

            'open connection 

            If DataBaseConnector.State = ConnectionState.Closed Then
                DataBaseConnector.Open()
            End If

            'initialize command object
            Cmd = New OleDbCommand(SqlStmt1, DataBaseConnector)
            'Obtain data
            rdr = Cmd.ExecuteReader
            KLabel_FeedBack.Text = ""
            Cmd2 = New OleDbCommand
            Do While rdr.Read
                ' Recomputed for each row because the Flag 2 test below removes letters from this
                ' copy as it goes.
                SortedWord2Check = Sort(WordToCheck)
                If Flag = 1 Then
                    ' Two words count as anagrams when Sort returns the same string for both; the
                    ' query has already made their lengths equal.
                    If SortedWord2Check = Sort(Trim(rdr("Word"))) Then
                        FieldString = "(Word, WordValue, WordLength)"
                        ValueString = "(?, ?, ?);"
                        ' The ? placeholders are positional: OLE DB binds the parameters in the
                        ' order they are added, not by their names.
                        SqlStmt2 = "INSERT INTO [Anagram_Match] " & FieldString & " VALUES " & ValueString

                        If DataBaseConnector.State = ConnectionState.Closed Then
                            DataBaseConnector.Open()
                        End If

                        Cmd2 = New OleDbCommand(SqlStmt2, DataBaseConnector)
                        Cmd2.Parameters.AddWithValue("@Word", rdr("Word"))
                        Cmd2.Parameters.AddWithValue("@WordValue", rdr("WordValue"))
                        Cmd2.Parameters.AddWithValue("@WordLength", rdr("WordLength"))
                        Cmd2.ExecuteNonQuery()
                    End If
                Else
                    ' Each candidate letter is looked up case-insensitively in the remaining
                    ' search letters, and that one occurrence is cut out, so a repeated letter
                    ' needs a repeat in the search word. For the search word TEAR, the candidate
                    ' RATE uses up R, A, T and E and is kept. The candidate TEE fails at its
                    ' second E and is skipped.
                    CandidateWord = Sort(Trim(rdr("Word")))
                    LetterFound = False
                    For index0 = 1 To Len(CandidateWord)
                        Pos = InStr(1, SortedWord2Check, Mid(CandidateWord, index0, 1), CompareMethod.Text)
                        If Pos > 0 Then
                            LetterFound = True
                            ' When one search letter is left the loop stops after matching it;
                            ' since the candidate is no longer than the search word, that letter
                            ' is always the candidate's last.
                            If Len(SortedWord2Check) > 1 Then
                                SortedWord2Check = Microsoft.VisualBasic.Left(SortedWord2Check, Pos - 1) & Mid(SortedWord2Check, Pos + 1)
                            Else
                                Exit For
                            End If
                        Else
                            ' One letter with no remaining match rules the candidate out, even if
                            ' earlier letters matched.
                            LetterFound = False
                            Exit For
                        End If
                    Next
                    If LetterFound = True Then
                        FieldString = "(Word, WordValue, WordLength)"
                        ValueString = "(?, ?, ?);"
                        SqlStmt2 = "INSERT INTO [Anagram_Match] " & FieldString & " VALUES " & ValueString

                        If DataBaseConnector.State = ConnectionState.Closed Then
                            DataBaseConnector.Open()
                        End If

                        Cmd2 = New OleDbCommand(SqlStmt2, DataBaseConnector)
                        Cmd2.Parameters.AddWithValue("@Word", rdr("Word"))
                        Cmd2.Parameters.AddWithValue("@WordValue", rdr("WordValue"))
                        Cmd2.Parameters.AddWithValue("@WordLength", rdr("WordLength"))
                        Cmd2.ExecuteNonQuery()
                    End If
                End If
                ' Advanced once per scanned row, whether or not the row matched.
                ProgressBar.Value += 1
            Loop

            'close data reader
            rdr.Close()

            ' Matches are re-read from Anagram_Match so either sort order can be applied to them;
            ' the form's value and length filters play no part.
            If Krb_Alphabetical.Checked = True Then
                SqlStmt1 = "SELECT Anagram_Match.Word, Anagram_Match.WordValue, Anagram_Match.WordLength From Anagram_Match ORDER BY Anagram_Match.Word;"
            End If
            If Krb_WordValue.Checked = True Then
                SqlStmt1 = "SELECT Anagram_Match.Word, Anagram_Match.WordValue, Anagram_Match.WordLength From Anagram_Match ORDER BY Anagram_Match.WordValue DESC;"
            End If

            'Report
            ReportSQLStmt = SqlStmt1

            'open connection
            If DataBaseConnector.State = ConnectionState.Closed Then
                DataBaseConnector.Open()
            End If

            Cmd = New OleDbCommand(SqlStmt1, DataBaseConnector)
            rdr2 = Cmd.ExecuteReader

            KLabel_FeedBack.Text = ""
            ProgressBar.Minimum = 0
            ProgressBar.Maximum = 267751
            ProgressBar.Value = 0

            KDGV_Matches.Rows.Clear()
            Try
                Do
                    ProgressBar.Visible = True
                    ' Same five-per-row layout and word count as the pattern search, e.g. three
                    ' anagrams fill one row partly and report '3 word(s) found!'.
                    Row = KDGV_Matches.Rows.Add
                    For index0 = 0 To 4
                        If rdr2.Read = True Then
                            KDGV_Matches.Rows(Row).Cells(index0).Value = rdr2("Word") & "-" & rdr2("WordValue")
                            ProgressBar.Value += 1
                            If ProgressBar.Value > ProgressBar.Maximum - 1 Then
                                ProgressBar.Value = 0
                            End If
                        Else
                            ProgressBar.Visible = False
                            KLabel_FeedBack.Text = Row * 5 + index0 & " word(s) found!"

                            ' The cursor is reset here because this exit skips the reset at the
                            ' end of the method.
                            Cursor.Current = Cursors.Default
                            rdr2.Close()

                            Exit Sub
                        End If
                    Next
                Loop While rdr2.HasRows
            Catch ex As Exception
                MsgBox(ex.Message)

                Cursor.Current = Cursors.Default
                ProgressBar.Visible = False
                rdr2.Close()
                Exit Sub
            End Try

            rdr2.Close()
            ProgressBar.Visible = False
            Cursor.Current = Cursors.Default

        Catch ex As Exception
            ' Any failure before the grid loop, such as in the delete or insert queries, shows its
            ' message and hides the bar.
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
            ProgressBar.Visible = False
        End Try

    End Sub

    Private Sub KTxt_SearchFor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KTxt_SearchFor.KeyPress

        Try

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub KTxt_SearchFor_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KTxt_SearchFor.LostFocus

        Try
            ' Keeps the box normalised as soon as the user leaves it, matching what the search
            ' will use.
            KTxt_SearchFor.Text = UCase(Trim(KTxt_SearchFor.Text))

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub KryptonLinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            Cursor.Current = Cursors.WaitCursor

            System.Diagnostics.Process.Start("http://www.symerel.com")

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
            If DataBaseConnector.State = ConnectionState.Open Then
                DataBaseConnector.Close()
            End If
        End Try

    End Sub

    Private Sub KCbo_WordValue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles KCbo_WordValue.LostFocus

        Try

            ' Keeps the condition at Equal while no value filter is set, the same pairing that
            ' Load, Clear and the anagram options use.
            If KCbo_WordValue.Text = "ALL" Then
                Kcbo_WordValueCondition.Text = "Equal"
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub KCbo_LengthValue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles KCbo_LengthValue.LostFocus

        Try

            ' Same pairing for the length filter: ALL always goes with Equal.
            If KCbo_LengthValue.Text = "ALL" Then
                Kcbo_WordLengthCondition.Text = "Equal"
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub KBtn_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KBtn_Help.Click

        Try
            ' Shown modally, so the search form waits until help is closed.
            FrmHelp.ShowDialog()

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub KBtn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KBtn_Print.Click

        Try

            ' Print needs a search text and a non-empty feedback label. The label is cleared by
            ' Clear, at the start of every search and on a dictionary change, and is filled only
            ' when a search finishes reading. So a failed search or a changed dictionary leaves
            ' nothing to print.
            If Trim(KTxt_SearchFor.Text) = "" Or KLabel_FeedBack.Text = "" Then
                MsgBox("Nothing to print!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Print error")
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor
            ' Shown modally; the query for the current results is the one kept in ReportSQLStmt.
            FrmDisplayReport.ShowDialog()
            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub KRb_Exact_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KRb_Exact.CheckedChanged

        Try
            ' Each of the four pattern options enables the filter group again after the anagram
            ' options disabled it.
            If KRb_Exact.Checked = True Then
                GroupBox_Filter.Enabled = True
            End If


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Krb_BeginsWith_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Krb_BeginsWith.CheckedChanged

        Try
            If Krb_BeginsWith.Checked = True Then
                GroupBox_Filter.Enabled = True
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Krb_EndsWith_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Krb_EndsWith.CheckedChanged

        Try
            If Krb_EndsWith.Checked = True Then
                GroupBox_Filter.Enabled = True
            End If


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Krb_Contains_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Krb_Contains.CheckedChanged

        Try
            If Krb_Contains.Checked = True Then
                GroupBox_Filter.Enabled = True
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub krb_Anagram_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles krb_Anagram.CheckedChanged

        Try
            If krb_Anagram.Checked = True Then
                KCbo_LengthValue.Text = "ALL"
                KCbo_WordValue.Text = "ALL"
                Kcbo_WordLengthCondition.Text = "Equal"
                Kcbo_WordValueCondition.Text = "Equal"
                ' AnagramSearch ignores the filters, so they are reset to ALL/Equal and the
                ' group is disabled. Choosing any of the four LIKE modes enables it again.
                GroupBox_Filter.Enabled = False
            End If


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Krb_AnagramPlus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Krb_AnagramPlus.CheckedChanged

        Try
            ' Same reset as the Anagram option, since AnagramSearch ignores the filters for Flag 2
            ' as well.
            If Krb_AnagramPlus.Checked = True Then
                KCbo_LengthValue.Text = "ALL"
                KCbo_WordValue.Text = "ALL"
                Kcbo_WordLengthCondition.Text = "Equal"
                Kcbo_WordValueCondition.Text = "Equal"
                GroupBox_Filter.Enabled = False
            End If


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Krb_SOWPODS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Krb_SOWPODS.CheckedChanged

        Try

            ' Both dictionary handlers run on every switch, one for the option being checked and
            ' one for the option being unchecked. Each sets the pictures to agree and clears the
            ' results, so the grid holds no words from the other list.
            If Krb_SOWPODS.Checked = True Then
                PictureBox_Scrabble.Visible = True
                PictureBox_WordsWithFriends.Visible = False
                KDGV_Matches.Rows.Clear()
                KLabel_FeedBack.Text = ""
            Else
                PictureBox_Scrabble.Visible = False
                PictureBox_WordsWithFriends.Visible = True
                KDGV_Matches.Rows.Clear()
                KLabel_FeedBack.Text = ""
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Krb_ENABLE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Krb_ENABLE.CheckedChanged

        Try

            If Krb_ENABLE.Checked = True Then
                PictureBox_WordsWithFriends.Visible = True
                PictureBox_Scrabble.Visible = False
                KDGV_Matches.Rows.Clear()
                KLabel_FeedBack.Text = ""
            Else
                PictureBox_WordsWithFriends.Visible = False
                PictureBox_Scrabble.Visible = True
                KDGV_Matches.Rows.Clear()
                KLabel_FeedBack.Text = ""
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub KryptonLinkLabel_OnlineSupport_LinkClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonLinkLabel_OnlineSupport.LinkClicked

        Try

            Cursor.Current = Cursors.WaitCursor
            ' Opens the support page with the system's default handler; on failure the shared
            ' connection is closed, and the searches reopen it when needed.
            System.Diagnostics.Process.Start("http://www.symerel.com")

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
            If DataBaseConnector.State = ConnectionState.Open Then
                DataBaseConnector.Close()
            End If
        End Try

    End Sub


    Private Sub KDGV_Matches_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles KDGV_Matches.CellContentClick

        Try

            Dim CellContent As String
            Dim Word As String

            ' Cells hold WORD-VALUE text; an unfilled cell holds Nothing, which VB treats as equal
            ' to "" here, so clicks on empty cells do nothing.
            CellContent = KDGV_Matches.Rows(e.RowIndex).Cells.Item(e.ColumnIndex).Value
            If CellContent = "" Then
                Exit Sub
            End If

            ' InStr is 1-based, so InStr - 1 is both the zero-based position of the '-' and the
            ' word's length, e.g. 'QUIZ-22' gives 5 - 1 = 4 and the word 'QUIZ'.
            Word = CellContent.Substring(0, InStr(CellContent, "-") - 1)
            ' Lowercased before it is appended to the online dictionary's page address.
            Word = Word.ToLower

            Cursor.Current = Cursors.WaitCursor
            Me.WebBrowser.Navigate("http://en.wiktionary.org/wiki/" & Word)
            ' The Meaning tab shows the page; a new search switches back to the word list tab.
            Me.TabControl.SelectTab(TabPage_WordMeaning)
            Cursor.Current = Cursors.Default

        Catch ex As Exception
            ' Errors here are dropped without a message, unlike the other handlers, and only the
            ' cursor is reset.
            Cursor.Current = Cursors.Default
        End Try

    End Sub

End Class
