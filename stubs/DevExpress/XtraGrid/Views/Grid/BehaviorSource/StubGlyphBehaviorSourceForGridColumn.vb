' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.BehaviorSource.StubGlyphBehaviorSourceForGridColumn (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Grid.BehaviorSource

    ''' <summary>Names the grid column as the target of a stub-glyph behaviour (the glyph itself is not drawn).</summary>
    Public Class StubGlyphBehaviorSourceForGridColumn
    End Class

End Namespace
