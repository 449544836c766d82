Imports Scrabble_WordsWithFriends_Dictionary

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's jobs, run through the main window's default instance as the program shows it.
''' </summary>
Public Class ProgramTests

    ''' <summary>
    ''' The main window, shown and put back to its start values by its own Clear button.
    ''' </summary>
    Private Shared Function Main() As FrmStartup
        ' Each call returns the project's default FrmStartup, so every test gets the same form
        ' with whatever the previous test left in it; pressing Clear returns mode, sort, word
        ' list, filters, search box and results to their start values. The assembly attribute runs
        ' tests one at a time, so no other test shares the form meanwhile.
        Dim Form As FrmStartup = Global.Scrabble_WordsWithFriends_Dictionary.My.MyProject.Forms.FrmStartup
        Form.Show()
        Form.KBtn_Clear.PerformClick()
        Return Form
    End Function

    ''' <summary>
    ''' Types the text, presses Search and returns the filled cells, row by row; an error message
    ''' fails the test.
    ''' </summary>
    Private Shared Function Search(ByVal Form As FrmStartup, ByVal Text As String) As String()
        Form.KTxt_SearchFor.Text = Text
        ' WithDialog returns the caption of any modal window the click opened, so a message box
        ' (input or print error) makes it non-Nothing and fails Assert.Null.
        Assert.Null(WithDialog(AddressOf Form.KBtn_Search.PerformClick))
        Return Cells(Form)
    End Function

    Private Shared Function Cells(ByVal Form As FrmStartup) As String()
        ' Flattens every row's cells into one array in row order and skips cells whose value is
        ' Nothing, so an empty grid gives an empty array.
        Return (From Row As DataGridViewRow In Form.KDGV_Matches.Rows, Cell As DataGridViewCell In Row.Cells
                Where Cell.Value IsNot Nothing Select CStr(Cell.Value)).ToArray()
    End Function

    ''' <summary>
    ''' Runs the action while a timer waits for the modal window it opens; that window goes to
    ''' Seen, or is closed. Returns the window's caption, or Nothing when none opened.
    ''' </summary>
    Private Shared Function WithDialog(ByVal Action As Action, Optional ByVal Seen As Action(Of Form) = Nothing) As String
        Dim Caption As String = Nothing
        ' A Windows Forms timer ticks on the UI thread and only while a message loop pumps; the
        ' modal window's own loop inside Action supplies it, so the tick runs while Action is
        ' still blocked.
        Dim Watch As New Timer With {.Interval = 50}
        AddHandler Watch.Tick, Sub()
                                   For Each Open As Form In Application.OpenForms
                                       ' The main form is in OpenForms too but is not modal, so
                                       ' only the dialog is taken; stopping the timer first keeps
                                       ' a window opened from Seen from being caught again.
                                       If Open.Modal Then
                                           Watch.Stop()
                                           Caption = Open.Text
                                           If Seen IsNot Nothing Then Seen(Open)
                                           ' Seen may already have closed the window, as the help
                                           ' test does, so only a still visible one is closed
                                           ' here.
                                           If Open.Visible Then Open.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        Watch.Start()
        ' Returns only once the modal window is closed, so Caption is set by then; when no window
        ' opened, Caption stays Nothing and the Stop below keeps a later tick from acting.
        Action()
        Watch.Stop()
        Return Caption
    End Function

    <Fact>
    Public Sub StartShowsTheStartValues()
        Dim Form As FrmStartup = Main()
        ' The caption is the fixed title, three spaces, then the product version.
        Assert.Equal("Scrabble + WordsWithFriends Dictionary   " & Application.ProductVersion, Form.Text)
        Assert.True(Form.KRb_Exact.Checked And Form.Krb_Alphabetical.Checked And Form.Krb_SOWPODS.Checked)
        Assert.Equal({"ALL", "Equal", "ALL", "Equal"}, {Form.KCbo_LengthValue.Text, Form.Kcbo_WordLengthCondition.Text, Form.KCbo_WordValue.Text, Form.Kcbo_WordValueCondition.Text})
        Assert.True(Form.PictureBox_Scrabble.Visible)
        Assert.False(Form.PictureBox_WordsWithFriends.Visible)
        Assert.NotNull(Form.PictureBox_Scrabble.Image)
    End Sub

    <Theory>
    <InlineData("KRb_Exact", "c?t", "CAT-5 COT-5 CUT-5")>
    <InlineData("KRb_Exact", "CAT*", "CAT-5 CATER-7 CATERED-10 CATERS-8 CATS-6")>
    <InlineData("Krb_BeginsWith", "CATER", "CATER-7 CATERED-10 CATERS-8")>
    <InlineData("Krb_EndsWith", "RING", "RING-5 STRING-7")>
    <InlineData("Krb_Contains", "RAC", "CHARACTERISTICS-24 TRACE-7")>
    <InlineData("KRb_Exact", "ZZZ", "")>
    Public Sub PatternSearchFindsTheMatchingWords(ByVal Mode As String, ByVal Text As String, ByVal Expected As String)
        Dim Form As FrmStartup = Main()
        ' Controls.Find with searchAllChildren True finds the radio button by name inside its
        ' group box; (0) throws when no control has that name.
        CType(Form.Controls.Find(Mode, True)(0), RadioButton).Checked = True
        Dim Found As String() = Search(Form, Text)
        ' With no match, as for "ZZZ", the joined text is "" and the feedback reads "0 word(s)
        ' found!".
        Assert.Equal(Expected, String.Join(" ", Found))
        Assert.Equal(Found.Length & " word(s) found!", Form.KLabel_FeedBack.Text)
        ' The search upper-cases the box itself, so "c?t" is left as "C?T".
        Assert.Equal(UCase(Text), Form.KTxt_SearchFor.Text)
    End Sub

    ''' <summary>
    ''' All cases search Contains "CAT": Less Than 4 leaves only the three-letter CAT, Equal 4
    ''' leaves CATS and SCAT, and the value filter compares the number after the hyphen.
    ''' </summary>
    <Theory>
    <InlineData("Less Than", "4", "ALL", "Equal", "CAT-5")>
    <InlineData("Equal", "4", "ALL", "Equal", "CATS-6 SCAT-6")>
    <InlineData("Greater Than", "6", "ALL", "Equal", "CATERED-10")>
    <InlineData("Equal", "ALL", "Less Than", "10", "CAT-5 CATER-7 CATERS-8 CATS-6 SCAT-6")>
    <InlineData("Equal", "ALL", "Equal", "10", "CATERED-10")>
    <InlineData("Equal", "ALL", "Greater Than", "5", "CATER-7 CATERED-10 CATERS-8 CATS-6 SCAT-6")>
    Public Sub FiltersKeepOnlyMatchingWords(ByVal LengthCondition As String, ByVal Length As String, ByVal ValueCondition As String, ByVal Value As String, ByVal Expected As String)
        Dim Form As FrmStartup = Main()
        Form.Krb_Contains.Checked = True
        Form.Kcbo_WordLengthCondition.Text = LengthCondition
        Form.KCbo_LengthValue.Text = Length
        Form.Kcbo_WordValueCondition.Text = ValueCondition
        Form.KCbo_WordValue.Text = Value
        ' Worked case: value Greater Than 5 drops only CAT-5, since every other match is worth 6
        ' or more.
        Assert.Equal(Expected, String.Join(" ", Search(Form, "CAT")))
    End Sub

    <Fact>
    Public Sub WordValueSortPutsTheHighestFirst()
        Dim Form As FrmStartup = Main()
        Form.Krb_Contains.Checked = True
        Form.Krb_WordValue.Checked = True
        Dim Found As String() = Search(Form, "CAT")
        ' Word value order is highest first, so CATERED-10, CATERS-8, CATER-7 lead and the lowest,
        ' CAT-5, comes last.
        Assert.Equal({"CATERED-10", "CATERS-8", "CATER-7"}, Found.Take(3))
        Assert.Equal("CAT-5", Found.Last())
        ' The sort choice survives the mode switch: Anagram+ of CATERS starts with the full word
        ' at 8 and ends with a two-letter word worth 2.
        Form.Krb_AnagramPlus.Checked = True
        Found = Search(Form, "CATERS")
        Assert.Equal("CATERS-8", Found.First())
        Assert.EndsWith("-2", Found.Last())
    End Sub

    <Fact>
    Public Sub AnagramFindsTheSameLettersOnly()
        Dim Form As FrmStartup = Main()
        Form.krb_Anagram.Checked = True
        ' Lower-case input still matches; Anagram keeps only words with exactly the given letters,
        ' here five, alphabetical.
        Assert.Equal({"ATE-3", "EAT-3", "ETA-3", "TAE-3", "TEA-3"}, Search(Form, "tea"))
        Assert.Equal("5 word(s) found!", Form.KLabel_FeedBack.Text)
    End Sub

    <Fact>
    Public Sub AnagramPlusUsesEachLetterNoMoreOftenThanGiven()
        Dim Form As FrmStartup = Main()
        Form.Krb_AnagramPlus.Checked = True
        Dim Found As String() = Search(Form, "TEAS")
        ' Anagram+ keeps words built from some of the letters, each used no more often than given;
        ' SEATS needs two S, so TEASX, with one S and an extra X, cannot give it.
        Assert.Equal("AS-2 AT-2 ATE-3 EAST-4 EAT-3 EATS-4 ETA-3 ETAS-4 SATE-4 SEAT-4 TA-2 TAE-3 TEA-3 TEAS-4", String.Join(" ", Found))
        Assert.Equal("14 word(s) found!", Form.KLabel_FeedBack.Text)
        Assert.DoesNotContain("SEATS-5", Search(Form, "TEASX"))
    End Sub

    ''' <summary>
    ''' Each case must raise "Input word error": blank text, a sixteen-letter word, a wildcard in
    ''' Anagram mode, a space in Anagram+ mode, the last two failing the letters-only test.
    ''' </summary>
    <Theory>
    <InlineData("KRb_Exact", "   ")>
    <InlineData("KRb_Exact", "ABCDEFGHIJKLMNOP")>
    <InlineData("krb_Anagram", "T?A")>
    <InlineData("Krb_AnagramPlus", "TE A")>
    Public Sub InputErrorsSearchNothing(ByVal Mode As String, ByVal Text As String)
        Dim Form As FrmStartup = Main()
        CType(Form.Controls.Find(Mode, True)(0), RadioButton).Checked = True
        Form.KTxt_SearchFor.Text = Text
        Assert.Equal("Input word error", WithDialog(AddressOf Form.KBtn_Search.PerformClick))
        ' Rejected input searches nothing, so the grid stays empty and the feedback blank from
        ' Main's Clear.
        Assert.Empty(Cells(Form))
        Assert.Equal("", Form.KLabel_FeedBack.Text)
    End Sub

    <Fact>
    Public Sub WordListSwitchSwapsPictureClearsAndSearchesThatList()
        Dim Form As FrmStartup = Main()
        ' The value comes with the word list: QUIZ is 22 on SOWPODS and 23 on ENABLE, and QI is
        ' found on SOWPODS but not on ENABLE.
        Assert.Equal({"QUIZ-22"}, Search(Form, "QUIZ"))
        Form.Krb_ENABLE.Checked = True
        Assert.True(Form.PictureBox_WordsWithFriends.Visible)
        Assert.False(Form.PictureBox_Scrabble.Visible)
        ' Switching list empties results and feedback without a new search.
        Assert.Empty(Cells(Form))
        Assert.Equal("", Form.KLabel_FeedBack.Text)
        Assert.Equal({"QUIZ-23"}, Search(Form, "QUIZ"))
        Assert.Empty(Search(Form, "QI"))
    End Sub

    <Fact>
    Public Sub ModeSwitchResetsAndDisablesTheFilters()
        Dim Form As FrmStartup = Main()
        Form.KCbo_LengthValue.Text = "5"
        Form.Kcbo_WordLengthCondition.Text = "Greater Than"
        ' Choosing Anagram+ puts the length filter back to ALL/Equal and disables the filter
        ' group; choosing EndsWith enables it again.
        Form.Krb_AnagramPlus.Checked = True
        Assert.Equal({"ALL", "Equal"}, {Form.KCbo_LengthValue.Text, Form.Kcbo_WordLengthCondition.Text})
        Assert.False(Form.GroupBox_Filter.Enabled)
        Form.Krb_EndsWith.Checked = True
        Assert.True(Form.GroupBox_Filter.Enabled)
        Form.Kcbo_WordValueCondition.Text = "Less Than"
        ' The value box gains and then loses focus while still ALL, after which the condition
        ' reads Equal again.
        Form.KCbo_WordValue.Focus()
        Form.KTxt_SearchFor.Focus()
        Assert.Equal("Equal", Form.Kcbo_WordValueCondition.Text)
    End Sub

    <Fact>
    Public Sub SearchBoxTrimsAndUpperCasesOnLeaving()
        Dim Form As FrmStartup = Main()
        Form.KTxt_SearchFor.Focus()
        ' The text is set while the box has focus; trimming and upper-casing happen only when
        ' focus leaves it.
        Form.KTxt_SearchFor.Text = "  c?t "
        Form.KCbo_WordValue.Focus()
        Assert.Equal("C?T", Form.KTxt_SearchFor.Text)
    End Sub

    <Fact>
    Public Sub ClearPutsEverySettingBack()
        Dim Form As FrmStartup = Main()
        Form.Krb_ENABLE.Checked = True
        Form.Krb_WordValue.Checked = True
        Form.Krb_Contains.Checked = True
        Form.KCbo_WordValue.Text = "10"
        Form.Kcbo_WordValueCondition.Text = "Greater Than"
        Search(Form, "AT")
        ' Clear also puts the list back to SOWPODS and focus into the search box.
        Form.KBtn_Clear.PerformClick()
        Assert.True(Form.KRb_Exact.Checked And Form.Krb_Alphabetical.Checked And Form.Krb_SOWPODS.Checked)
        Assert.Equal({"ALL", "Equal", "", ""}, {Form.KCbo_WordValue.Text, Form.Kcbo_WordValueCondition.Text, Form.KTxt_SearchFor.Text, Form.KLabel_FeedBack.Text})
        Assert.Empty(Cells(Form))
        Assert.True(Form.KTxt_SearchFor.Focused)
    End Sub

    <Fact>
    Public Sub ClickingAWordLooksUpItsMeaning()
        Dim Form As FrmStartup = Main()
        Search(Form, "CAT")
        ' OnCellContentClick is protected, so reflection raises CellContentClick as a click on row
        ' 0 would; column 1 stays on the first tab, column 0 moves to tab 1.
        Dim Click = Sub(Column As Integer) GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form.KDGV_Matches, {New DataGridViewCellEventArgs(Column, 0)})
        Click(1)
        Assert.Equal(0, Form.TabControl.SelectedIndex)
        Click(0)
        Assert.Equal(1, Form.TabControl.SelectedIndex)
    End Sub

    <Theory>
    <InlineData(False, "c?t", "Word/Letter Match: Exact word match|Word List: SOWPODS|3 word(s) found!|CAT	5	3|CUT	5	3")>
    <InlineData(True, "tea", "Word/Letter Match: Anagram|Word List: ENABLE|5 word(s) found!|ATE	3	3|TEA	3	3")>
    Public Sub PrintShowsTheLastSearch(ByVal AnagramOnEnable As Boolean, ByVal Text As String, ByVal Expected As String)
        Dim Form As FrmStartup = Main()
        Form.Krb_ENABLE.Checked = AnagramOnEnable
        Form.krb_Anagram.Checked = AnagramOnEnable
        Search(Form, Text)
        Dim Report As String = ""
        ' Print opens the report window modally; its first control's first child holds the text
        ' that the ReportViewer writes in RefreshReport.
        Assert.Equal("Scrabble + WordsWithFriends Dictionary - Report", WithDialog(AddressOf Form.KBtn_Print.PerformClick, Sub(Open) Report = Open.Controls(0).Controls(0).Text))
        ' Splitting on CR and LF with empty entries dropped removes both line-break halves and the
        ' blank line after the parameters.
        Dim Lines As String() = Report.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        For Each Line As String In ("Search For: " & UCase(Text) & "|Sort Order: Alphabetical|Word length filter: Equal ALL|Word Value filter: Equal ALL|" & Expected).Split("|"c)
            Assert.Contains(Line, Lines)
        Next
        Form.KBtn_Clear.PerformClick()
        ' After Clear there is no last search, so Print shows the "Print error" box instead of a
        ' report.
        Assert.Equal("Print error", WithDialog(AddressOf Form.KBtn_Print.PerformClick))
    End Sub

    <Fact>
    Public Sub HelpShowsTheHelpTextAndCloses()
        Dim Form As FrmStartup = Main()
        Dim Text As String = ""
        Dim Closed As Boolean = False
        Dim ClosedByButton As Boolean = False
        ' The help window's Close button is pressed inside Seen; ClosedByButton records whether
        ' FormClosed had fired by then, so WithDialog's own Close cannot pass the test.
        WithDialog(AddressOf Form.KBtn_Help.PerformClick, Sub(Open)
                                                               Text = CType(Open, FrmHelp).KRichTextBox_Help.Text
                                                               AddHandler Open.FormClosed, Sub() Closed = True
                                                               CType(Open, FrmHelp).KBtn_Close.PerformClick()
                                                               ClosedByButton = Closed
                                                           End Sub)
        Assert.Contains("Anagram+", Text)
        Assert.True(ClosedByButton)
    End Sub

    <Fact>
    Public Sub LetterRules()
        ' Char.IsLetter accepts either case, so "Tea" passes while "?" and digits fail.
        Assert.True(IsAlphabetic("Tea"))
        Assert.False(IsAlphabetic("T?A"))
        Assert.False(IsAlphabetic("TE1"))
        Assert.Equal("AEST", Sort("SEAT"))
        ' Anagrams share one sorted form: EAST and TEAS both become AEST.
        Assert.Equal(Sort("EAST"), Sort("TEAS"))
    End Sub

End Class
