' Stands in for the DevExpress type DevExpress.XtraReports.UserDesigner.XRDesignDockManager (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UserDesigner

    ''' <summary>The dock panels of the report designer, by kind (only the field list is kept).</summary>
    Public Class XRDesignDockManager
        Private ReadOnly _fieldList As FieldListDockPanel

        Friend Sub New(fieldList As FieldListDockPanel)
            _fieldList = fieldList
        End Sub

        Default Public ReadOnly Property Item(panelType As DesignDockPanelType) As DevExpress.XtraBars.Docking.DockPanel
            Get
                If panelType = DesignDockPanelType.FieldList Then Return _fieldList
                Return Nothing
            End Get
        End Property
    End Class

End Namespace
