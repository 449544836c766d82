' Stand-in for the ReportViewer control (Microsoft.Reporting.WinForms), which no package registry
' serves. It reads the embedded report definition for its parameters and fields and shows the
' parameter values and the data source's rows as plain text; it does not lay out or print the
' report. Only the members the program uses are here.

Public Class ReportViewer
    Inherits Control

    Private ReadOnly Output As New TextBox()

    Public ReadOnly Property LocalReport() As New LocalReport()

    Public Sub New()
        Output.Multiline = True
        Output.ReadOnly = True
        Output.ScrollBars = ScrollBars.Both
        Output.Dock = DockStyle.Fill
        Output.Font = New Drawing.Font(Drawing.FontFamily.GenericMonospace, 9)
        Controls.Add(Output)
    End Sub

    ''' <summary>
    ''' Shows each parameter's value as a heading, then the report's fields of each row of the
    ''' data sources.
    ''' </summary>
    Public Sub RefreshReport()
        Dim Lines As New List(Of String)
        For Each Parameter As ReportParameter In LocalReport.Parameters
            Lines.AddRange(Parameter.Values)
        Next
        Lines.Add("")
        Dim Fields As List(Of String) = LocalReport.FieldNames()
        Lines.Add(String.Join(vbTab, Fields))
        For Each Source As ReportDataSource In LocalReport.DataSources
            For Each Item As Object In CType(Source.Value, IEnumerable)
                Dim Properties As ComponentModel.PropertyDescriptorCollection = ComponentModel.TypeDescriptor.GetProperties(Item)
                Lines.Add(String.Join(vbTab, Fields.Select(Function(Field) Convert.ToString(Properties(Field).GetValue(Item)))))
            Next
        Next
        Output.Lines = Lines.ToArray()
    End Sub

End Class

Public Class LocalReport

    Public ReadOnly Property DataSources() As New List(Of ReportDataSource)

    Public Property ReportEmbeddedResource() As String

    Friend ReadOnly Parameters As New List(Of ReportParameter)

    ''' <summary>
    ''' Fails on a parameter that the report does not declare, as the real control does.
    ''' </summary>
    Public Sub SetParameters(ByVal parameters As IEnumerable(Of ReportParameter))
        Dim Declared As New List(Of String)
        For Each Node As Xml.XmlElement In Definition().GetElementsByTagName("ReportParameter")
            Declared.Add(Node.GetAttribute("Name"))
        Next
        For Each Parameter As ReportParameter In parameters
            If Not Declared.Contains(Parameter.Name) Then
                Throw New ArgumentException("An attempt was made to set a report parameter '" & Parameter.Name & "' that is not defined in this report.")
            End If
            Me.Parameters.RemoveAll(Function(Given) Given.Name = Parameter.Name)
            Me.Parameters.Add(Parameter)
        Next
    End Sub

    Friend Function FieldNames() As List(Of String)
        Dim Names As New List(Of String)
        For Each Node As Xml.XmlElement In Definition().GetElementsByTagName("DataField")
            Names.Add(Node.InnerText)
        Next
        Return Names
    End Function

    ''' <summary>
    ''' The report definition, from whichever loaded assembly embeds ReportEmbeddedResource.
    ''' </summary>
    Private Function Definition() As Xml.XmlDocument
        For Each Loaded As System.Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
            If Not Loaded.IsDynamic Then
                Using Stream As IO.Stream = Loaded.GetManifestResourceStream(ReportEmbeddedResource)
                    If Stream IsNot Nothing Then
                        Dim Document As New Xml.XmlDocument()
                        Document.Load(Stream)
                        Return Document
                    End If
                End Using
            End If
        Next
        Throw New InvalidOperationException("The report definition '" & ReportEmbeddedResource & "' has not been specified.")
    End Function

End Class

Public Class ReportDataSource

    Public Property Name() As String

    Public Property Value() As Object

End Class

Public Class ReportParameter

    Public ReadOnly Property Name() As String

    Public ReadOnly Property Values() As New List(Of String)

    Public Sub New(ByVal name As String, ByVal value As String, ByVal visible As Boolean)
        Me.Name = name
        Values.Add(value)
    End Sub

End Class
