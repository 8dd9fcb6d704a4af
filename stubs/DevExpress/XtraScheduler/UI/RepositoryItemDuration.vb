' Stands in for the DevExpress type DevExpress.XtraScheduler.UI.RepositoryItemDuration (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler.UI

    ''' <summary>The duration editor of the scheduler's ribbon (a plain combo box).</summary>
    Public Class RepositoryItemDuration
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Property AllowNullInput As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property ShowEmptyItem As Boolean
        Public Property ValidateOnEnterKey As Boolean
    End Class

End Namespace
