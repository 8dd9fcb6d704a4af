' Stands in for the dashboard file model of DevExpress DashboardCommon (DevExpress.DashboardCommon): reads a
' dashboard XML file (plain stand-in written from the program's calls).
Imports System.Xml.Linq

Namespace DevExpress.DashboardCommon

    ''' <summary>
    ''' A dashboard file: &lt;Dashboard&gt; with &lt;Title Text=""/&gt;, &lt;DataSources&gt; whose
    ''' children carry Name (the name DataLoading asks for) and ComponentName, and &lt;Items&gt;
    ''' whose children (Grid, Pivot, Chart, Card...) carry Name, DataSource (a data source's
    ''' ComponentName or Name) and &lt;DataItems&gt; of &lt;Dimension DataMember=""/&gt; and
    ''' &lt;Measure DataMember="" SummaryType="Sum|Count|Average|Min|Max"/&gt;.
    ''' </summary>
    Friend Class DashboardDefinition

        Public Class DataSourceInfo
            Public Name As String
            Public ComponentName As String
        End Class

        Public Class ItemInfo
            Public Kind As String
            Public Name As String
            Public DataSource As String
            Public ReadOnly Dimensions As New List(Of String)
            Public ReadOnly Measures As New List(Of KeyValuePair(Of String, String))
        End Class

        Public Property Title As String = ""
        Public ReadOnly Property DataSources As New List(Of DataSourceInfo)
        Public ReadOnly Property Items As New List(Of ItemInfo)
        Public Property Xml As XDocument

        Public Shared Function Load(path As String) As DashboardDefinition
            Dim doc = XDocument.Load(path)
            Dim d As New DashboardDefinition() With {.Xml = doc}
            Dim root = doc.Root
            Dim title = root.Element("Title")
            If title IsNot Nothing Then d.Title = CStr(title.Attribute("Text"))
            For Each ds In root.Elements("DataSources").Elements()
                d.DataSources.Add(New DataSourceInfo With {.Name = If(CStr(ds.Attribute("Name")), CStr(ds.Attribute("ComponentName"))), .ComponentName = If(CStr(ds.Attribute("ComponentName")), CStr(ds.Attribute("Name")))})
            Next
            For Each it In root.Elements("Items").Elements()
                Dim info As New ItemInfo With {.Kind = it.Name.LocalName, .Name = If(CStr(it.Attribute("Name")), it.Name.LocalName), .DataSource = CStr(it.Attribute("DataSource"))}
                For Each di In it.Descendants("Dimension")
                    Dim member = CStr(di.Attribute("DataMember"))
                    If Not String.IsNullOrEmpty(member) AndAlso Not info.Dimensions.Contains(member) Then info.Dimensions.Add(member)
                Next
                For Each mi In it.Descendants("Measure")
                    Dim member = CStr(mi.Attribute("DataMember"))
                    If Not String.IsNullOrEmpty(member) Then info.Measures.Add(New KeyValuePair(Of String, String)(member, If(CStr(mi.Attribute("SummaryType")), "Sum")))
                Next
                d.Items.Add(info)
            Next
            Return d
        End Function
    End Class

End Namespace
