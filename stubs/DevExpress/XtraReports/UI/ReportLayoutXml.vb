' Stands in for the layout serializer of DevExpress XtraReports (DevExpress.XtraReports.UI): keeps a report's
' bands, controls, bindings, parameters and calculated fields as plain XML (plain stand-in written from the program's calls).
Imports System.Globalization
Imports System.Reflection
Imports System.Xml.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraReports.Parameters

Namespace DevExpress.XtraReports.UI

    ''' <summary>
    ''' Writes and reads report layouts. Every public settable property of a simple type (text,
    ''' number, boolean, enum) is kept as an attribute, with the position and size; bindings,
    ''' summaries, group and sort fields, table rows and cells, sub-bands and nested controls as
    ''' child elements.
    ''' </summary>
    Friend NotInheritable Class ReportLayoutXml

        Private Sub New()
        End Sub

        Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
        ''' <summary>
        ''' DataSource is among these names, so it is never written and a loaded report has no data
        ''' source until code sets one, while XtraReports layouts can also carry a serializable data
        ''' source such as a SqlDataSource.
        ''' </summary>
        Private Shared ReadOnly Skipped As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "Site", "Container", "Parent", "DataSource", "DataAdapter", "Tag", "PrinterName", "LocationFloat", "SizeF",
            "WidthF", "HeightF", "LeftF", "TopF", "Font", "Margins", "Padding", "Summary", "ScriptsSource"}

        Public Shared Sub Save(report As XtraReport, stream As IO.Stream)
            Dim root = New XElement("XtraReportLayout")
            root.Add(ControlElement(report))
            Dim m = report.Margins
            If m IsNot Nothing Then root.Element("Control").SetAttributeValue("Margins", String.Format(Inv, "{0},{1},{2},{3}", m.Left, m.Right, m.Top, m.Bottom))
            If Not String.IsNullOrEmpty(report.ScriptsSource) Then root.Element("Control").Add(New XElement("ScriptsSource", report.ScriptsSource))
            root.Element("Control").SetAttributeValue("DetailCountOnEmptyDataSource", report.ReportPrintOptions.DetailCountOnEmptyDataSource)
            Dim pars = New XElement("Parameters")
            For Each p In report.Parameters
                pars.Add(New XElement("Parameter",
                    New XAttribute("Name", If(p.Name, "")),
                    New XAttribute("Type", If(p.Type, GetType(String)).FullName),
                    New XAttribute("Description", If(p.Description, "")),
                    New XAttribute("Visible", p.Visible),
                    New XAttribute("ValueInfo", If(p.Value Is Nothing, "", Convert.ToString(p.Value, Inv)))))
            Next
            root.Add(pars)
            Dim fields = New XElement("CalculatedFields")
            For Each f In report.CalculatedFields
                fields.Add(New XElement("CalculatedField",
                    New XAttribute("Name", If(f.Name, "")),
                    New XAttribute("Expression", If(f.Expression, "")),
                    New XAttribute("FieldType", f.FieldType.ToString()),
                    New XAttribute("DisplayName", If(f.DisplayName, "")),
                    New XAttribute("DataMember", If(f.DataMember, ""))))
            Next
            root.Add(fields)
            Dim doc As New XDocument(root)
            Using w = Xml.XmlWriter.Create(stream, New Xml.XmlWriterSettings() With {.Indent = True, .CloseOutput = False})
                doc.Save(w)
            End Using
        End Sub

        Public Shared Sub Load(report As XtraReport, stream As IO.Stream)
            Dim doc = XDocument.Load(stream)
            Dim root = doc.Root
            ' Only the XtraReportLayout XML that Save in this stub writes is accepted, and layout
            ' files saved by DevExpress XtraReports itself use another format, so they are refused
            ' with this exception.
            If root Is Nothing OrElse root.Name.LocalName <> "XtraReportLayout" Then
                Throw New InvalidOperationException("The file is not a report layout saved by this program.")
            End If
            report.Bands.Clear()
            report.Parameters.Clear()
            report.CalculatedFields.Clear()
            For Each p In root.Elements("Parameters").Elements("Parameter")
                Dim par As New Parameter()
                par.Name = CStr(p.Attribute("Name"))
                par.Type = If(Type.GetType(CStr(p.Attribute("Type"))), GetType(String))
                par.Description = CStr(p.Attribute("Description"))
                par.Visible = CBool(p.Attribute("Visible"))
                par.ValueInfo = CStr(p.Attribute("ValueInfo"))
                report.Parameters.Add(par)
            Next
            For Each f In root.Elements("CalculatedFields").Elements("CalculatedField")
                Dim cf As New CalculatedField()
                cf.Name = CStr(f.Attribute("Name"))
                cf.Expression = CStr(f.Attribute("Expression"))
                cf.FieldType = CType([Enum].Parse(GetType(FieldType), CStr(f.Attribute("FieldType"))), FieldType)
                cf.DisplayName = CStr(f.Attribute("DisplayName"))
                cf.DataMember = CStr(f.Attribute("DataMember"))
                report.CalculatedFields.Add(cf)
            Next
            Dim rc = root.Element("Control")
            If rc Is Nothing Then Return
            ApplyAttributes(report, rc)
            Dim margins = CStr(rc.Attribute("Margins"))
            If Not String.IsNullOrEmpty(margins) Then
                Dim v = margins.Split(","c).Select(Function(s) Single.Parse(s, Inv)).ToArray()
                report.Margins = New DevExpress.Drawing.DXMargins(v(0), v(1), v(2), v(3))
            End If
            Dim detailCount = rc.Attribute("DetailCountOnEmptyDataSource")
            If detailCount IsNot Nothing Then report.ReportPrintOptions.DetailCountOnEmptyDataSource = CInt(detailCount.Value)
            Dim scripts = rc.Element("ScriptsSource")
            If scripts IsNot Nothing Then report.ScriptsSource = scripts.Value
            For Each b In rc.Elements("Bands").Elements("Control")
                report.Bands.Add(DirectCast(ReadControl(b, report), Band))
            Next
        End Sub

        Private Shared Function ControlElement(c As XRControl) As XElement
            Dim e As New XElement("Control", New XAttribute("Type", c.GetType().Name))
            If Not TypeOf c Is XtraReport AndAlso c.GetType().Namespace <> GetType(XRControl).Namespace Then
                ' A program's own control class saves as its nearest stand-in type.
                Dim t = c.GetType()
                While t.Namespace <> GetType(XRControl).Namespace
                    t = t.BaseType
                End While
                e.SetAttributeValue("Type", t.Name)
            End If
            If TypeOf c Is XtraReport Then e.SetAttributeValue("Type", "XtraReport")
            For Each pi In c.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                If Not pi.CanRead OrElse Not pi.CanWrite OrElse pi.GetIndexParameters().Length > 0 Then Continue For
                ' Settings held in properties of any type other than text, primitives, enums and
                ' Decimal are not kept across a save and load unless a later step here writes
                ' them, while the XtraReports serializer stores such properties too.
                If Skipped.Contains(pi.Name) OrElse Not IsSimple(pi.PropertyType) Then Continue For
                Dim v = pi.GetValue(c, Nothing)
                If v Is Nothing Then Continue For
                e.SetAttributeValue(pi.Name, Convert.ToString(v, Inv))
            Next
            If c.Tag IsNot Nothing AndAlso IsSimple(c.Tag.GetType()) Then e.SetAttributeValue("Tag", Convert.ToString(c.Tag, Inv))
            e.SetAttributeValue("X", c.LocationFloat.X.ToString(Inv))
            e.SetAttributeValue("Y", c.LocationFloat.Y.ToString(Inv))
            e.SetAttributeValue("Width", c.SizeF.Width.ToString(Inv))
            e.SetAttributeValue("Height", c.SizeF.Height.ToString(Inv))
            If c.Font IsNot Nothing Then e.SetAttributeValue("Font", String.Format(Inv, "{0},{1},{2}", c.Font.Name, c.Font.Size, CInt(c.Font.Style)))
            If c.DataBindings.Count > 0 Then
                e.Add(New XElement("DataBindings", c.DataBindings.Select(Function(b) New XElement("Binding",
                    New XAttribute("PropertyName", If(b.PropertyName, "")),
                    New XAttribute("DataMember", If(b.DataMember, "")),
                    New XAttribute("FormatString", If(b.FormatString, "")),
                    New XAttribute("Parameter", If(b.Parameter Is Nothing, "", b.Parameter.Name))))))
            End If
            If c.ExpressionBindings.Count > 0 Then
                e.Add(New XElement("ExpressionBindings", c.ExpressionBindings.Select(Function(b) New XElement("ExpressionBinding",
                    New XAttribute("EventName", If(b.EventName, "")),
                    New XAttribute("PropertyName", If(b.PropertyName, "")),
                    New XAttribute("Expression", If(b.Expression, ""))))))
            End If
            If Not String.IsNullOrEmpty(c.Scripts.OnBeforePrint) Then e.Add(New XElement("OnBeforePrint", c.Scripts.OnBeforePrint))
            Dim label = TryCast(c, XRLabel)
            If label IsNot Nothing AndAlso label.Summary IsNot Nothing AndAlso label.Summary.Running <> SummaryRunning.None Then
                e.Add(New XElement("Summary",
                    New XAttribute("Running", label.Summary.Running.ToString()),
                    New XAttribute("Func", label.Summary.Func.ToString()),
                    New XAttribute("FormatString", If(label.Summary.FormatString, ""))))
            End If
            Dim gh = TryCast(c, GroupHeaderBand)
            If gh IsNot Nothing Then e.Add(FieldsElement("GroupFields", gh.GroupFields))
            Dim detail = TryCast(c, DetailBand)
            If detail IsNot Nothing Then
                e.Add(FieldsElement("SortFields", detail.SortFields))
                Dim mc = detail.MultiColumn
                e.Add(New XElement("MultiColumn", New XAttribute("Mode", mc.Mode.ToString()), New XAttribute("ColumnCount", mc.ColumnCount),
                    New XAttribute("ColumnWidth", mc.ColumnWidth.ToString(Inv)), New XAttribute("ColumnSpacing", mc.ColumnSpacing.ToString(Inv)),
                    New XAttribute("Layout", mc.Layout.ToString())))
            End If
            Dim table = TryCast(c, XRTable)
            If table IsNot Nothing Then e.Add(New XElement("Rows", table.Rows.Select(Function(r) ControlElement(r))))
            Dim row = TryCast(c, XRTableRow)
            If row IsNot Nothing Then e.Add(New XElement("Cells", row.Cells.Select(Function(r) ControlElement(r))))
            Dim subreport = TryCast(c, XRSubreport)
            If subreport IsNot Nothing AndAlso subreport.ReportSource IsNot Nothing Then
                Using ms As New IO.MemoryStream()
                    Save(subreport.ReportSource, ms)
                    ms.Position = 0
                    e.Add(New XElement("ReportSource", XDocument.Load(ms).Root))
                End Using
            End If
            If c.Controls.Count > 0 Then e.Add(New XElement("Controls", c.Controls.Select(Function(x) ControlElement(x))))
            Dim band = TryCast(c, Band)
            If band IsNot Nothing AndAlso band.SubBands.Count > 0 Then e.Add(New XElement("SubBands", band.SubBands.Select(Function(x) ControlElement(x))))
            Dim report = TryCast(c, XtraReport)
            If report IsNot Nothing Then e.Add(New XElement("Bands", report.Bands.Select(Function(x) ControlElement(x))))
            Return e
        End Function

        Private Shared Function FieldsElement(name As String, fields As GroupFieldCollection) As XElement
            Return New XElement(name, fields.Select(Function(f) New XElement("Field",
                New XAttribute("FieldName", If(f.FieldName, "")),
                New XAttribute("SortOrder", f.SortOrder.ToString()))))
        End Function

        Private Shared Sub ReadFields(e As XElement, fields As GroupFieldCollection)
            If e Is Nothing Then Return
            For Each f In e.Elements("Field")
                fields.Add(New GroupField(CStr(f.Attribute("FieldName")), CType([Enum].Parse(GetType(XRColumnSortOrder), CStr(f.Attribute("SortOrder"))), XRColumnSortOrder)))
            Next
        End Sub

        Private Shared Function ReadControl(e As XElement, report As XtraReport) As XRControl
            Dim typeName = GetType(XRControl).Namespace & "." & CStr(e.Attribute("Type"))
            Dim t = GetType(XRControl).Assembly.GetType(typeName)
            If t Is Nothing OrElse Not GetType(XRControl).IsAssignableFrom(t) Then t = GetType(XRLabel)
            Dim c = DirectCast(Activator.CreateInstance(t), XRControl)
            ApplyAttributes(c, e)
            For Each b In e.Elements("DataBindings").Elements("Binding")
                Dim parName = CStr(b.Attribute("Parameter"))
                If Not String.IsNullOrEmpty(parName) Then
                    c.DataBindings.Add(New XRBinding(report.Parameters(parName), CStr(b.Attribute("PropertyName")), CStr(b.Attribute("FormatString"))))
                Else
                    c.DataBindings.Add(New XRBinding(CStr(b.Attribute("PropertyName")), Nothing, CStr(b.Attribute("DataMember")), CStr(b.Attribute("FormatString"))))
                End If
            Next
            For Each b In e.Elements("ExpressionBindings").Elements("ExpressionBinding")
                c.ExpressionBindings.Add(New ExpressionBinding(CStr(b.Attribute("EventName")), CStr(b.Attribute("PropertyName")), CStr(b.Attribute("Expression"))))
            Next
            Dim script = e.Element("OnBeforePrint")
            If script IsNot Nothing Then c.Scripts.OnBeforePrint = script.Value
            Dim s = e.Element("Summary")
            If s IsNot Nothing AndAlso TypeOf c Is XRLabel Then
                DirectCast(c, XRLabel).Summary = New XRSummary(
                    CType([Enum].Parse(GetType(SummaryRunning), CStr(s.Attribute("Running"))), SummaryRunning),
                    CType([Enum].Parse(GetType(SummaryFunc), CStr(s.Attribute("Func"))), SummaryFunc),
                    CStr(s.Attribute("FormatString")))
            End If
            If TypeOf c Is GroupHeaderBand Then ReadFields(e.Element("GroupFields"), DirectCast(c, GroupHeaderBand).GroupFields)
            If TypeOf c Is DetailBand Then
                Dim detail = DirectCast(c, DetailBand)
                ReadFields(e.Element("SortFields"), detail.SortFields)
                Dim mc = e.Element("MultiColumn")
                If mc IsNot Nothing Then
                    detail.MultiColumn.Mode = CType([Enum].Parse(GetType(MultiColumnMode), CStr(mc.Attribute("Mode"))), MultiColumnMode)
                    detail.MultiColumn.ColumnCount = CInt(mc.Attribute("ColumnCount"))
                    detail.MultiColumn.ColumnWidth = Single.Parse(CStr(mc.Attribute("ColumnWidth")), Inv)
                    detail.MultiColumn.ColumnSpacing = Single.Parse(CStr(mc.Attribute("ColumnSpacing")), Inv)
                    detail.MultiColumn.Layout = CType([Enum].Parse(GetType(DevExpress.XtraPrinting.ColumnLayout), CStr(mc.Attribute("Layout"))), DevExpress.XtraPrinting.ColumnLayout)
                End If
            End If
            If TypeOf c Is XRTable Then
                For Each r In e.Elements("Rows").Elements("Control")
                    DirectCast(c, XRTable).Rows.Add(DirectCast(ReadControl(r, report), XRTableRow))
                Next
            End If
            If TypeOf c Is XRTableRow Then
                For Each r In e.Elements("Cells").Elements("Control")
                    DirectCast(c, XRTableRow).Cells.Add(DirectCast(ReadControl(r, report), XRTableCell))
                Next
            End If
            Dim src = e.Element("ReportSource")
            If src IsNot Nothing AndAlso TypeOf c Is XRSubreport Then
                Dim subReport As New XtraReport()
                Using ms As New IO.MemoryStream()
                    Dim subDoc As New XDocument(src.Elements().First())
                    subDoc.Save(ms)
                    ms.Position = 0
                    Load(subReport, ms)
                End Using
                DirectCast(c, XRSubreport).ReportSource = subReport
            End If
            For Each x In e.Elements("Controls").Elements("Control")
                c.Controls.Add(ReadControl(x, report))
            Next
            If TypeOf c Is Band Then
                For Each x In e.Elements("SubBands").Elements("Control")
                    DirectCast(c, Band).SubBands.Add(DirectCast(ReadControl(x, report), SubBand))
                Next
            End If
            Return c
        End Function

        Private Shared Sub ApplyAttributes(c As XRControl, e As XElement)
            For Each a In e.Attributes()
                Select Case a.Name.LocalName
                    Case "Type", "X", "Y", "Width", "Height", "Margins", "Font", "DetailCountOnEmptyDataSource"
                        Continue For
                    Case "Tag"
                        c.Tag = a.Value
                        Continue For
                End Select
                Dim pi = c.GetType().GetProperty(a.Name.LocalName, BindingFlags.Public Or BindingFlags.Instance)
                If pi Is Nothing OrElse Not pi.CanWrite OrElse Not IsSimple(pi.PropertyType) Then Continue For
                Dim t = If(Nullable.GetUnderlyingType(pi.PropertyType), pi.PropertyType)
                Dim v As Object
                If t.IsEnum Then
                    v = [Enum].Parse(t, a.Value)
                Else
                    v = Convert.ChangeType(a.Value, t, Inv)
                End If
                pi.SetValue(c, v, Nothing)
            Next
            Dim x = ReadSingle(e, "X"), y = ReadSingle(e, "Y")
            c.LocationFloat = New PointFloat(x, y)
            c.SizeF = New SizeF(ReadSingle(e, "Width"), ReadSingle(e, "Height"))
            Dim font = CStr(e.Attribute("Font"))
            If Not String.IsNullOrEmpty(font) Then
                Dim parts = font.Split(","c)
                c.Font = New DevExpress.Drawing.DXFont(parts(0), Single.Parse(parts(1), Inv), CType(Integer.Parse(parts(2), Inv), DevExpress.Drawing.DXFontStyle))
            End If
        End Sub

        Private Shared Function ReadSingle(e As XElement, name As String) As Single
            Dim a = e.Attribute(name)
            If a Is Nothing Then Return 0
            Return Single.Parse(a.Value, Inv)
        End Function

        Private Shared Function IsSimple(t As Type) As Boolean
            t = If(Nullable.GetUnderlyingType(t), t)
            Return t Is GetType(String) OrElse t.IsPrimitive OrElse t.IsEnum OrElse t Is GetType(Decimal)
        End Function

    End Class

End Namespace
