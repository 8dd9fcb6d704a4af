' Sets up DevExpress data layout forms. It gives each data-bound item a caption and tooltip, gives
' bound editors a fixed colour scheme when a form is disabled, and saves or restores the user's
' layout as XML. Captions come from Documentation.NomClair, which looks each bound field up in the
' shared lexicon and adds unknown fields to it through the supplied UnitOfWork. Save and restore
' build the same path: a folder under My Documents plus a file named from the machine name and the
' control's Tag. Each editing pass runs between BeginUpdate and EndUpdate so the control redraws
' only once.
#Region "Imports"

Imports ZenvaLin.Ralnono.Core
Imports DevExpress.Xpo
#End Region

Namespace Ralnono.skin
Public Class DataLayout


#Region "Methods Generalities"

    ''' <summary>
    ''' Disables the whole layout and recolours only editors that carry a data binding, so unbound
    ''' items keep their normal look.
    ''' </summary>
    Public Shared Sub DisabledControl(ByVal myDatalay As DevExpress.XtraDataLayout.DataLayoutControl)
        myDatalay.BeginUpdate()
        myDatalay.Enabled = False
        ' Items can include groups and spacers; the TryCast passes only LayoutControlItem entries,
        ' which can host an editor, and skips the rest.
        For Each myItems As DevExpress.XtraLayout.BaseLayoutItem In myDatalay.Items
            Dim layoutControlItem As DevExpress.XtraLayout.LayoutControlItem = TryCast(myItems, DevExpress.XtraLayout.LayoutControlItem)
            If layoutControlItem IsNot Nothing Then
                If layoutControlItem.Control IsNot Nothing Then
                    If layoutControlItem.Control.DataBindings.Count > 0 Then
                        layoutControlItem.Control.BackColor = Color.FromArgb(207, 221, 238)
                        layoutControlItem.Control.ForeColor = Color.FromArgb(30, 57, 91)
                    End If
                End If
            End If
        Next
        myDatalay.EndUpdate()
    End Sub

    ''' <summary>
    ''' For each bound item, sets its caption and tooltip. An item with an empty Tag gets a readable
    ''' label from the lexicon, and one with a non-empty Tag uses the Tag text instead.
    ''' </summary>
    Public Shared Sub initControl(ByVal myDatalay As DevExpress.XtraDataLayout.DataLayoutControl, ByVal uow1 As DevExpress.Xpo.UnitOfWork)
        Dim tooltipbulle As String = Nothing
        Dim typetag As String = Nothing
        Dim myNomChamp As String = ""

        myDatalay.Appearance.ControlFocused.BackColor = Color.LemonChiffon
        myDatalay.OptionsView.HighlightFocusedItem = False
        myDatalay.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups

        myDatalay.BeginUpdate()
        For Each myItems As DevExpress.XtraLayout.BaseLayoutItem In myDatalay.Items
            tooltipbulle = ""

            Dim myControl As DevExpress.XtraLayout.LayoutControlItem = TryCast(myItems, DevExpress.XtraLayout.LayoutControlItem)

            If myControl IsNot Nothing Then
                If myControl.Control IsNot Nothing Then
                    If myControl.Control.DataBindings.Count > 0 Then
                        ' Only the first binding is read; its field name becomes the lexicon key
                        ' and the tooltip title.
                        If myControl.Control.DataBindings(0).BindingMemberInfo.BindingField.Length > 0 Then
                            myNomChamp = myControl.Control.DataBindings(0).BindingMemberInfo.BindingField
                        End If
                        Dim genSaisie As Boolean = False
                        ' A Tag of Nothing or empty text means no caption was set by hand, so the
                        ' lexicon supplies one.
                        If IsNothing(myControl.Tag) Then
                            genSaisie = True
                        Else
                            If String.IsNullOrEmpty(myControl.Tag.ToString) Then
                                genSaisie = True
                            End If
                        End If

                        If genSaisie Then
                            ' When the item hides its caption, the label goes into the editor's
                            ' Text rather than the item caption.
                            If Not myControl.TextVisible Then
                                myControl.Control.Text = myItems.Text.Trim.Replace(" ", "_")
                                ' NomClair fills tooltipbulle with the lexicon description through
                                ' its ByRef parameter, and that text becomes the tooltip below.
                                myControl.Control.Text = Documentation.NomClair(Nomchamp:=myNomChamp, Description:=tooltipbulle, Typetag:=typetag, uow1:=uow1)
                            Else
                                myItems.Text = myItems.Text.Trim.Replace(" ", "_")
                                myItems.Text = Documentation.NomClair(Nomchamp:=myNomChamp, Description:=tooltipbulle, Typetag:=typetag, uow1:=uow1)
                            End If
                        Else
                            If myControl.Tag.ToString.Trim.Length > 0 Then
                                ' The Tag text is applied only when the item already shows some
                                ' caption text.
                                If myItems.Text.Trim.Length > 0 Then
                                    myItems.Text = myControl.Tag.ToString
                                    tooltipbulle = myControl.Tag.ToString
                                End If
                            End If
                        End If


                        myItems.OptionsToolTip.ToolTipTitle = myNomChamp
                        myItems.OptionsToolTip.ToolTip = tooltipbulle
                        myItems.OptionsToolTip.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
                    End If
                End If
            End If
        Next
        myDatalay.EndUpdate()
    End Sub

    ''' <summary>
    ''' Writes the current arrangement to XML; the uow argument is not read. Any failure, such as a
    ''' Tag of Nothing, is logged and not raised.
    ''' </summary>
    Public Shared Sub SaveControl(ByVal uow As UnitOfWork, ByVal myDatalay As DevExpress.XtraDataLayout.DataLayoutControl)
        Dim filename As String = ""
        Dim mydirectory As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Try
            mydirectory = mydirectory & "\Lumis traiteur\tactile\"
            If Not IO.Directory.Exists(mydirectory) Then
                IO.Directory.CreateDirectory(mydirectory)
            End If
            ' For machine PC01 and Tag "Client", the file is PC01-Client.xml, so a saved layout is
            ' found again only on the same machine.
            filename = Environment.MachineName & "-" & myDatalay.Tag.ToString & ".xml"
            myDatalay.SaveLayoutToXml(mydirectory & filename)
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads a layout written by SaveControl from the same path; when no file exists, the current
    ''' layout stays as it is.
    ''' </summary>
    Public Shared Sub RestoreControl(ByVal uow As UnitOfWork, ByVal myDatalay As DevExpress.XtraDataLayout.DataLayoutControl)
        Dim filename As String = ""
        Dim mydirectory As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Try
            mydirectory = mydirectory & "\Lumis traiteur\tactile\"
            If Not IO.Directory.Exists(mydirectory) Then
                IO.Directory.CreateDirectory(mydirectory)
            End If
            filename = Environment.MachineName & "-" & myDatalay.Tag.ToString & ".xml"
            If IO.File.Exists(mydirectory & filename) Then
                myDatalay.RestoreLayoutFromXml(mydirectory & filename)
            End If
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try

    End Sub

#End Region

End Class
End Namespace
