' Stands in for the DevExpress type DevExpress.XtraReports.Parameters.Parameter (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.Parameters

    ''' <summary>A named report parameter; until set, its value is ValueInfo converted to Type.</summary>
    Public Class Parameter
        Inherits System.ComponentModel.Component

        Private _value As Object
        Private _hasValue As Boolean

        Public Sub New()
        End Sub

        Public Property Name As String = ""
        Public Property Description As String = ""
        Public Property Visible As Boolean = True
        Public Property Type As Type = GetType(String)
        Public Property ValueInfo As String = ""
        Public Property MultiValue As Boolean

        Public Property Value As Object
            Get
                If _hasValue Then Return _value
                Return DefaultValue()
            End Get
            Set(value As Object)
                _value = value
                _hasValue = True
            End Set
        End Property

        Private Function DefaultValue() As Object
            Dim t = If(Type, GetType(String))
            If String.IsNullOrEmpty(ValueInfo) Then
                If t Is GetType(String) Then Return ""
                If t.IsValueType Then Return Activator.CreateInstance(t)
                Return Nothing
            End If
            Try
                Return Convert.ChangeType(ValueInfo, t, Globalization.CultureInfo.InvariantCulture)
            Catch ex As Exception
                Return ValueInfo
            End Try
        End Function

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

End Namespace
