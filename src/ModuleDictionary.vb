Imports System.Data.OleDb

''' <summary>
''' What the forms share: the connection to the dictionary database beside the program, the SQL of
''' the last search for the report, and the letter tests of the anagram searches.
''' </summary>
Public Module ModuleDictionary

    Public DataBaseConnector As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & IO.Path.Combine(Application.StartupPath, "Dictionary.db"))

    ''' <summary>
    ''' The SQL of the last search; FrmDisplayReport runs it again to fill the report.
    ''' </summary>
    Public ReportSQLStmt As String = ""

    ''' <summary>
    ''' True when every character of the text is a letter.
    ''' </summary>
    Public Function IsAlphabetic(ByVal Text As String) As Boolean
        Return Text.All(AddressOf Char.IsLetter)
    End Function

    ''' <summary>
    ''' The letters of the text in alphabetical order, so two anagrams give the same result.
    ''' </summary>
    Public Function Sort(ByVal Text As String) As String
        Dim Letters As Char() = Text.ToCharArray()
        Array.Sort(Letters)
        Return New String(Letters)
    End Function

End Module
