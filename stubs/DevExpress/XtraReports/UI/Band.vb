' Stands in for the DevExpress type DevExpress.XtraReports.UI.Band (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraReports.UI

    ''' <summary>A horizontal section of a report (header, detail, footer...), with its sub-bands.</summary>
    Public Class Band
        Inherits XRControl

        Private _subBands As SubBandCollection

        Public Sub New()
        End Sub

        Public Property PageBreak As Integer
        Public Property Expanded As Boolean = True

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property SubBands As SubBandCollection
            Get
                If _subBands Is Nothing Then _subBands = New SubBandCollection(Me)
                Return _subBands
            End Get
        End Property
    End Class

End Namespace
