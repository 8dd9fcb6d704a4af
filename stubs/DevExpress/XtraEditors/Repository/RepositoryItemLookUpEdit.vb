' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a lookup with a multi-column drop-down list.</summary>
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection()

        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property ShowLines As Boolean = True
        Public Property DropDownRows As Integer = 7
        Public Property DropDownItemHeight As Integer
        Public Property AllowNullInput As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property SearchMode As Integer
        Public Property AutoSearchColumnIndex As Integer
        Public Property BestFitMode As Integer
        Public Property CaseSensitiveSearch As Boolean
        Public Property SortColumnIndex As Integer
        Public Property HeaderClickMode As Integer
        Public Property HighlightedItemStyle As Integer

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "LookUpEdit"
            End Get
        End Property

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New LookUpEdit()
        End Function

        ''' <summary>Fills Columns with the data source's fields.</summary>
        Public Sub PopulateColumns()
            Columns.Clear()
            For Each pd As PropertyDescriptor In DataSourceReader.GetProperties(DataSource)
                Columns.Add(New LookUpColumnInfo(pd.Name, pd.DisplayName))
            Next
        End Sub

        Public Sub ForceInitialize()
        End Sub

        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim src = TryCast(item, RepositoryItemLookUpEdit)
            If src Is Nothing Then Return
            ShowHeader = src.ShowHeader : ShowFooter = src.ShowFooter : DropDownRows = src.DropDownRows
            Columns.Clear()
            For Each c In src.Columns
                Columns.Add(c)
            Next
        End Sub
    End Class

End Namespace
