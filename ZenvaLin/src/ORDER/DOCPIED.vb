' Maps a persistent record that belongs to one DOCENTETE and holds two rate fields and a set of
' decimal amount fields, keyed by an integer that XPO generates. Each setter goes through
' SetPropertyValue, so the owning session tracks every change until commit. dupliquer reads the
' class metadata from the target unit of work and copies each non-key persistent member onto a new
' instance. It then repoints the copy at the given DOCENTETE, adds it to that header's collection
' and commits, so the copy gets its own key and its new owner.
Imports ZenvaLin.Ralnono.Core
Namespace ORDER
Public Class DOCPIED
    Inherits DevExpress.Xpo.XPBaseObject

    Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here or place it only when the IsLoading property is false,
        ' or as an alternative, move your initialization code into the AfterConstruction method.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.

    End Sub

    Private fdop_code As Integer
    ''' <summary>
    ''' Key(True) lets XPO generate dop_code on insert, so new instances, including copies made by
    ''' dupliquer, leave it unset.
    ''' </summary>
    <DevExpress.Xpo.Key(True)>
    Public Property dop_code As Integer
        Get
            Return fdop_code
        End Get
        Set(value As Integer)
            ' SetPropertyValue stores the value in the backing field and raises the change
            ' notification only when it differs, which is how the session knows the row must be
            ' written on commit.
            SetPropertyValue("dop_code", fdop_code, value)
        End Set
    End Property
    Private fdoe_code As DOCENTETE
    ''' <summary>
    ''' The association name must match the one on the collection side in DOCENTETE; dupliquer
    ''' relies on that pairing when it adds the copy to DOCPIEDs.
    ''' </summary>
    <DevExpress.Xpo.Association("DOCPIEDReferencesDOCENTETE")>
    Public Property doe_code As DOCENTETE
        Get
            Return fdoe_code
        End Get
        Set(value As DOCENTETE)
            SetPropertyValue("doe_code", fdoe_code, value)
        End Set
    End Property
    Private ftauxTva As Decimal
    Public Property tauxTva As Decimal
        Get
            Return ftauxTva
        End Get
        Set(value As Decimal)
            SetPropertyValue("tauxTva", ftauxTva, value)
        End Set
    End Property
    Private fdop_montantReelHT As Decimal
    Public Property dop_montantReelHT As Decimal
        Get
            Return fdop_montantReelHT
        End Get
        Set(value As Decimal)
            SetPropertyValue("dop_montantReelHT", fdop_montantReelHT, value)
        End Set
    End Property
    Private fdop_montantRemise As Decimal
    Public Property dop_montantRemise As Decimal
        Get
            Return fdop_montantRemise
        End Get
        Set(value As Decimal)
            SetPropertyValue("dop_montantRemise", fdop_montantRemise, value)
        End Set
    End Property
    Private fdop_montantHTRemise As Decimal
    Public Property dop_montantHTRemise As Decimal
        Get
            Return fdop_montantHTRemise
        End Get
        Set(value As Decimal)
            SetPropertyValue("dop_montantHTRemise", fdop_montantHTRemise, value)
        End Set
    End Property
    Private fdop_montantEscompte As Decimal
    Public Property dop_montantEscompte As Decimal
        Get
            Return fdop_montantEscompte
        End Get
        Set(value As Decimal)
            SetPropertyValue("dop_montantEscompte", fdop_montantEscompte, value)
        End Set
    End Property
    Private fdop_montantHTNonSoumis As Decimal
    Public Property dop_montantHTNonSoumis As Decimal
        Get
            Return fdop_montantHTNonSoumis
        End Get
        Set(value As Decimal)
            SetPropertyValue("dop_montantHTNonSoumis", fdop_montantHTNonSoumis, value)
        End Set
    End Property
    Private fdop_montantHTNET As Decimal
    Public Property dop_montantHTNET As Decimal
        Get
            Return fdop_montantHTNET
        End Get
        Set(value As Decimal)
            SetPropertyValue("dop_montantHTNET", fdop_montantHTNET, value)
        End Set
    End Property
    Private fdop_montantTVA As Decimal
    Public Property dop_montantTVA As Decimal
        Get
            Return fdop_montantTVA
        End Get
        Set(value As Decimal)
            SetPropertyValue("dop_montantTVA", fdop_montantTVA, value)
        End Set
    End Property
    Private fdop_montantTTC As Decimal
    Public Property dop_montantTTC As Decimal
        Get
            Return fdop_montantTTC
        End Get
        Set(value As Decimal)
            SetPropertyValue("dop_montantTTC", fdop_montantTTC, value)
        End Set
    End Property
    Private fdop_montantTOTAL As Decimal
    Public Property dop_montantTOTAL As Decimal
        Get
            Return fdop_montantTOTAL
        End Get
        Set(value As Decimal)
            SetPropertyValue("dop_montantTOTAL", fdop_montantTOTAL, value)
        End Set
    End Property

    Private fdop_tauxEscompte As Decimal
    Public Property dop_tauxEscompte As Decimal
        Get
            Return fdop_tauxEscompte
        End Get
        Set(value As Decimal)
            SetPropertyValue("dop_tauxEscompte", fdop_tauxEscompte, value)
        End Set
    End Property

    ''' <summary>
    ''' Copies every persistent member but the key of this footer into a new footer in uow, attaches it to
    ''' oDocEntete and commits uow. An error is logged and thrown again, so the caller knows the
    ''' copy failed.
    ''' </summary>
    Public Sub dupliquer(uow As DevExpress.Xpo.UnitOfWork, oDocEntete As DOCENTETE)
        Try
            ' The metadata lists the persistent members to copy, so a persistent property added to
            ' the class is picked up here without changing this method.
            Dim classInfo = uow.GetClassInfo(GetType(DOCPIED))
            Dim objCopy = New DOCPIED(uow)
            For Each prop As DevExpress.Xpo.Metadata.XPMemberInfo In classInfo.PersistentProperties
                ' Skipping the key leaves dop_code at its default, so XPO assigns a fresh one on
                ' commit instead of reusing the source row's key.
                If prop.IsKey Then Continue For

                If prop.Name = "doe_piece" Then
                    objCopy.SetMemberValue(prop.Name, oDocEntete.doe_piece)
                Else
                    ' Members are copied as they are, so after the loop the copy's doe_code still
                    ' points at the source header until it is replaced below.
                    objCopy.SetMemberValue(prop.Name, Me.GetMemberValue(prop.Name))
                End If
            Next
            ' Overrides the header reference copied in the loop; without it the copy would stay
            ' attached to the source document.
            objCopy.doe_code = oDocEntete
            objCopy.Save()

            ' Adding to the header's collection keeps its in-memory DOCPIEDs list in step with the
            ' new reference, so code reading that list before a reload sees the copy.
            oDocEntete.DOCPIEDs.Add(objCopy)

            ' Commit writes the copy together with every other change pending in uow.
            uow.CommitChanges()
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Throw
        End Try
    End Sub
End Class

End Namespace
