' Stands in for the DevExpress type DevExpress.XtraReports.ScriptLanguage (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports

    Public Enum ScriptLanguage
        [CSharp] = 0
        [VisualBasic] = 1
        [JScript] = 2
    End Enum

End Namespace
