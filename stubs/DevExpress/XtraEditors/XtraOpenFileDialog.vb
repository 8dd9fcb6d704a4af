' Stands in for the DevExpress type DevExpress.XtraEditors.XtraOpenFileDialog (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>File-open dialog over the WinForms one.</summary>
    Public Class XtraOpenFileDialog
        Inherits Component

        ''' <summary>
        ''' The properties and ShowDialog all go to this standard WinForms dialog, so the system
        ''' file dialog appears instead of the skinned DevExpress one.
        ''' </summary>
        Private ReadOnly _dlg As New OpenFileDialog()

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property FileName As String
            Get
                Return _dlg.FileName
            End Get
            Set(value As String)
                _dlg.FileName = value
            End Set
        End Property

        Public ReadOnly Property FileNames As String()
            Get
                Return _dlg.FileNames
            End Get
        End Property

        Public Property Filter As String
            Get
                Return _dlg.Filter
            End Get
            Set(value As String)
                _dlg.Filter = value
            End Set
        End Property

        Public Property InitialDirectory As String
            Get
                Return _dlg.InitialDirectory
            End Get
            Set(value As String)
                _dlg.InitialDirectory = value
            End Set
        End Property

        Public Property Title As String
            Get
                Return _dlg.Title
            End Get
            Set(value As String)
                _dlg.Title = value
            End Set
        End Property

        Public Property Multiselect As Boolean
            Get
                Return _dlg.Multiselect
            End Get
            Set(value As Boolean)
                _dlg.Multiselect = value
            End Set
        End Property

        Public Function ShowDialog() As DialogResult
            Return _dlg.ShowDialog()
        End Function

        Public Function ShowDialog(owner As IWin32Window) As DialogResult
            Return _dlg.ShowDialog(owner)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _dlg.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
