' Stands in for the DevExpress type DevExpress.XtraEditors.SplitContainerControl (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Two panels split by a movable bar; SplitterPosition is the first panel's size.</summary>
    Public Class SplitContainerControl
        Inherits SplitContainer
        Implements ISupportInitialize

        Private _horizontal As Boolean = True

        Public Sub New()
            Orientation = Orientation.Vertical
        End Sub

        ''' <summary>True (default): panels side by side.</summary>
        Public Property Horizontal As Boolean
            Get
                Return _horizontal
            End Get
            Set(value As Boolean)
                _horizontal = value
                Orientation = If(value, Orientation.Vertical, Orientation.Horizontal)
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return SplitterDistance
            End Get
            Set(value As Integer)
                Try
                    If value > 0 Then SplitterDistance = value
                Catch ex As InvalidOperationException
                Catch ex As ArgumentException
                End Try
            End Set
        End Property

        Public Property FixedPanel As SplitFixedPanel
            Get
                Return CType(CInt(MyBase.FixedPanel), SplitFixedPanel)
            End Get
            Set(value As SplitFixedPanel)
                MyBase.FixedPanel = CType(CInt(value), System.Windows.Forms.FixedPanel)
            End Set
        End Property

        ''' <summary>
        ''' CollapsePanel and StyleController are only stored and never read by this stub, whereas
        ''' in DevExpress they choose which panel the splitter collapses and apply shared appearance
        ''' settings.
        ''' </summary>
        Public Property CollapsePanel As Integer
        Public Property ShowCaption As Boolean
        Public Property StyleController As Object

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
