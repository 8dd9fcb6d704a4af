' Stands in for the DevExpress type DevExpress.XtraTab.XtraTabControl (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraTab

    ''' <summary>A tab control of XtraTabPage pages.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        ''' <summary>
        ''' These header settings and AppearancePage are only stored in this stub and change nothing
        ''' on screen, whereas in DevExpress they set how tab headers look and where they sit.
        ''' </summary>
        Public Property HeaderOrientation As TabOrientation
        Public Property ClosePageButtonShowMode As ClosePageButtonShowMode
        Public Property ShowTabHeader As DevExpress.Utils.DefaultBoolean
        Public Property HeaderLocation As Integer
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearancePage As New DevExpress.Utils.AppearanceObject()

        Public Event SelectedPageChanged As EventHandler

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value IsNot Nothing AndAlso TabPages.Contains(value) Then SelectedTab = value Else _pendingPage = value
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Private _pendingPage As XtraTabPage

        ''' <summary>Selects a page the designer named before adding it.</summary>
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If _pendingPage IsNot Nothing AndAlso e.Control Is _pendingPage Then
                SelectedTab = _pendingPage
                _pendingPage = Nothing
            End If
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedPageChanged(Me, e)
        End Sub

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
