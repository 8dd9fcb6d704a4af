Option Strict Off
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports System

Namespace ORDER

<DevExpress.XtraEditors.Registrator.UserRepositoryItem("RegisterCustomDateEdit")>
Public Class RepositoryItemCustomDateEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemDateEdit

    Shared Sub New()
        RegisterCustomDateEdit()
    End Sub
    Public Const CustomEditName As String = "CustomDateEdit"

    Public Overrides ReadOnly Property EditorTypeName() As String
        Get
            Return CustomEditName
        End Get
    End Property

    Public Shared Sub RegisterCustomDateEdit()
        Dim img As System.Drawing.Image = Nothing
        DevExpress.XtraEditors.Registrator.EditorRegistrationInfo.Default.Editors.Add(
        New DevExpress.XtraEditors.Registrator.EditorClassInfo(CustomEditName, GetType(CustomDateEdit), GetType(RepositoryItemCustomDateEdit), GetType(DevExpress.XtraEditors.ViewInfo.DateEditViewInfo),
            New DevExpress.XtraEditors.Drawing.ButtonEditPainter(), True, img))
    End Sub

    Public Overrides Sub Assign(ByVal item As DevExpress.XtraEditors.Repository.RepositoryItem)
        BeginUpdate()
        Try
            MyBase.Assign(item)
            Dim source As RepositoryItemCustomDateEdit = TryCast(item, RepositoryItemCustomDateEdit)
            If source Is Nothing Then
                Return
            End If

        Finally
            EndUpdate()
        End Try
    End Sub

End Class
<System.ComponentModel.ToolboxItem(True)>
Public Class CustomDateEdit
    Inherits DevExpress.XtraEditors.DateEdit

    Public Sub New()
        Me.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Touch

        Me.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.True
    End Sub

    Protected Overrides Function CreatePopupForm() As DevExpress.XtraEditors.Popup.PopupBaseForm
        If Me.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Touch Then
            Return New CustomDateEditPopupForm(Me)
        End If

        Return New DevExpress.XtraEditors.Popup.PopupDateEditForm(Me)
    End Function

End Class
Public Class CustomDateEditPopupForm
    Inherits DevExpress.XtraEditors.Popup.TouchPopupDateEditForm

    Public Sub New(ByVal ownerEdit As CustomDateEdit)
        MyBase.New(ownerEdit)
    End Sub

    Protected Overrides Sub CreateTouchCalendar()
        TouchCalendar = New CustomDateEditTouchCalendar(Me)
    End Sub

End Class
Public Class CustomDateEditTouchCalendar
    Inherits DevExpress.XtraEditors.Popup.DateEditTouchCalendar

    Public Sub New(ByVal form As DevExpress.XtraEditors.Popup.TouchPopupDateEditForm)
        MyBase.New(form)
    End Sub

    Protected Overrides Function CreateHandler() As DevExpress.XtraEditors.Popups.TouchCalendarHandler
        Return New CustomDateEditTouchCalendarHandler(Me)
    End Function

End Class
Public Class CustomDateEditTouchCalendarHandler
    Inherits DevExpress.XtraEditors.Popup.DateEditTouchCalendarHandler

    Public Sub New(ByVal calendar As DevExpress.XtraEditors.Popup.IDateTouchCalendarControl)
        MyBase.New(calendar)
    End Sub

    Public Overrides Sub UpdateMaskManager()
        Dim currentPattern As String = "dd-MM-yyyy"
        If String.Equals(currentPattern, String.Empty) Then
            Return
        End If
        MaskManager = New DevExpress.Data.Mask.DateTimeMaskManager(currentPattern, New System.Nullable(Of Boolean)(True),
                DevExpress.XtraEditors.Controls.CalendarControlBase.GetPreferredCulture(), False,
                Nothing)
    End Sub

    Protected Overrides Sub AddCustomProviders()
    End Sub
End Class
Public Class ACCESSOIRES
    Inherits DevExpress.Xpo.XPLiteObject
    Private facc_code As Integer
    <Key(True)>
    Public Property acc_code() As Integer
        Get
            Return facc_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("acc_code", facc_code, value)
        End Set
    End Property
    Private facc_libelle As String
    Public Property acc_libelle() As String
        Get
            Return facc_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("acc_libelle", facc_libelle, value)
        End Set
    End Property
    Private facc_ordre As Integer
    Public Property acc_ordre() As Integer
        Get
            Return facc_ordre
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("acc_ordre", facc_ordre, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

Public Class ALLERGENE
    Inherits DevExpress.Xpo.XPBaseObject
    Private fale_code As Integer
    <Key(True)>
    Public Property ale_code() As Integer
        Get
            Return fale_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ale_code", fale_code, value)
        End Set
    End Property
    Private fale_nom As String
    Public Property ale_nom() As String
        Get
            Return fale_nom
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ale_nom", fale_nom, value)
        End Set
    End Property
    Private fale_description As String
    Public Property ale_description() As String
        Get
            Return fale_description
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ale_description", fale_description, value)
        End Set
    End Property
    <Association("ARTICLE_ALLERGENEReferencesALLERGENE", GetType(ARTICLE_ALLERGENE))>
    Public ReadOnly Property ARTICLE_ALLERGENEs() As XPCollection(Of ARTICLE_ALLERGENE)
        Get
            Return GetCollection(Of ARTICLE_ALLERGENE)("ARTICLE_ALLERGENEs")
        End Get
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

Public Class ARTICLE_ALLERGENE
    Inherits DevExpress.Xpo.XPBaseObject
    Private farta_code As Integer
    <Key(True)>
    Public Property arta_code() As Integer
        Get
            Return farta_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("arta_code", farta_code, value)
        End Set
    End Property
    Private fart_code As ARTICLE
    <Association("ARTICLE_ALLERGENEReferencesARTICLE")>
    Public Property art_code() As ARTICLE
        Get
            Return fart_code
        End Get
        Set(ByVal value As ARTICLE)
            SetPropertyValue("art_code", fart_code, value)
        End Set
    End Property
    Private fart_composant As String
    Public Property art_composant() As String
        Get
            Return fart_composant
        End Get
        Set(ByVal value As String)
            SetPropertyValue("art_composant", fart_composant, value)
        End Set
    End Property
    Private fart_compLibelle As String
    Public Property art_compLibelle() As String
        Get
            Return fart_compLibelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("art_compLibelle", fart_compLibelle, value)
        End Set
    End Property
    Private fale_code As ALLERGENE
    <Association("ARTICLE_ALLERGENEReferencesALLERGENE")>
    Public Property ale_code() As ALLERGENE
        Get
            Return fale_code
        End Get
        Set(ByVal value As ALLERGENE)
            SetPropertyValue("ale_code", fale_code, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
Public Class ARTICLE_COMPOSANT
    Inherits DevExpress.Xpo.XPBaseObject
    Private fartc_code As Integer
    <Key(True)>
    Public Property artc_code() As Integer
        Get
            Return fartc_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("artc_code", fartc_code, value)
        End Set
    End Property
    Private fart_code As ARTICLE
    <Size(30)>
    <Association("ARTICLE_COMPOSANTReferencesARTICLE")>
    Public Property art_code() As ARTICLE
        Get
            Return fart_code
        End Get
        Set(ByVal value As ARTICLE)
            SetPropertyValue("art_code", fart_code, value)
        End Set
    End Property
    Private fart_composant As String
    Public Property art_composant() As String
        Get
            Return fart_composant
        End Get
        Set(ByVal value As String)
            SetPropertyValue("art_composant", fart_composant, value)
        End Set
    End Property
    Private fart_composantEstAllerg As Boolean
    Public Property art_composantEstAllerg() As Boolean
        Get
            Return fart_composantEstAllerg
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("art_composantEstAllerg", fart_composantEstAllerg, value)
        End Set
    End Property
    Private fart_composantQte As Decimal
    Public Property art_composantQte() As Decimal
        Get
            Return fart_composantQte
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("art_composantQte", fart_composantQte, value)
        End Set
    End Property
    Private fart_composantPrixAchat As Decimal
    Public Property art_composantPrixAchat() As Decimal
        Get
            Return fart_composantPrixAchat
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("art_composantPrixAchat", fart_composantPrixAchat, value)
        End Set
    End Property
    Private fart_composantPrixRevient As Decimal
    Public Property art_composantPrixRevient() As Decimal
        Get
            Return fart_composantPrixRevient
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("art_composantPrixRevient", fart_composantPrixRevient, value)
        End Set
    End Property
    Private fart_composantImprimerCde As Boolean
    Public Property art_composantImprimerCde() As Boolean
        Get
            Return fart_composantImprimerCde
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("art_composantImprimerCde", fart_composantImprimerCde, value)
        End Set
    End Property
    Private fOrdreComposant As Integer
    Public Property OrdreComposant() As Integer
        Get
            Return fOrdreComposant
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("OrdreComposant", fOrdreComposant, value)
        End Set
    End Property
    Private fartc_QteSimule As Decimal
    Public Property artc_QteSimule() As Decimal
        Get
            Return fartc_QteSimule
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("artc_QteSimule", fartc_QteSimule, value)
        End Set
    End Property
    Private fartc_etape As ARTICLE_ETAPE
    <Association("ARTICLE_COMPOSANTReferencesARTICLE_ETAPE")>
    Public Property artc_etape() As ARTICLE_ETAPE
        Get
            Return fartc_etape
        End Get
        Set(ByVal value As ARTICLE_ETAPE)
            SetPropertyValue("artc_etape", fartc_etape, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

Public Class ARTICLE_ELEMNUTRITIONNEL
    Inherits DevExpress.Xpo.XPBaseObject
    Private fartelem_code As Integer
    <Key(True)>
    Public Property artelem_code() As Integer
        Get
            Return fartelem_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("artelem_code", fartelem_code, value)
        End Set
    End Property
    Private fart_code As ARTICLE
    <Association("ARTICLE_ELEMNUTRITIONNELReferencesARTICLE")>
    Public Property art_code() As ARTICLE
        Get
            Return fart_code
        End Get
        Set(ByVal value As ARTICLE)
            SetPropertyValue("art_code", fart_code, value)
        End Set
    End Property
    Private felem_code As ELEMENTNUTRITIONNEL
    <Association("ARTICLE_ELEMNUTRITIONNELReferencesELEMENTNUTRITIONNEL")>
    Public Property elem_code() As ELEMENTNUTRITIONNEL
        Get
            Return felem_code
        End Get
        Set(ByVal value As ELEMENTNUTRITIONNEL)
            SetPropertyValue("elem_code", felem_code, value)
        End Set
    End Property
    Private fartelem_quantite As Decimal
    Public Property artelem_quantite() As Decimal
        Get
            Return fartelem_quantite
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("artelem_quantite", fartelem_quantite, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
Public Class ARTICLE_ETAPE
    Inherits DevExpress.Xpo.XPBaseObject
    Private farte_code As Integer
    <Key(True)>
    Public Property arte_code() As Integer
        Get
            Return farte_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("arte_code", farte_code, value)
        End Set
    End Property
    Private farte_etape As String
    Public Property arte_etape() As String
        Get
            Return farte_etape
        End Get
        Set(ByVal value As String)
            SetPropertyValue("arte_etape", farte_etape, value)
        End Set
    End Property
    Private farte_ordre As Integer
    Public Property arte_ordre() As Integer
        Get
            Return farte_ordre
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("arte_ordre", farte_ordre, value)
        End Set
    End Property
    Private farte_couleur As Integer
    Public Property arte_couleur() As Integer
        Get
            Return farte_couleur
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("arte_couleur", farte_couleur, value)
        End Set
    End Property
    Private farte_couleurPolice As Integer
    Public Property arte_couleurPolice() As Integer
        Get
            Return farte_couleurPolice
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("arte_couleurPolice", farte_couleurPolice, value)
        End Set
    End Property
    Private farte_controleQte As Boolean
    Public Property arte_controleQte() As Boolean
        Get
            Return farte_controleQte
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("arte_controleQte", farte_controleQte, value)
        End Set
    End Property
    <Association("ARTICLE_COMPOSANTReferencesARTICLE_ETAPE", GetType(ARTICLE_COMPOSANT))>
    Public ReadOnly Property ARTICLE_COMPOSANTs() As XPCollection(Of ARTICLE_COMPOSANT)
        Get
            Return GetCollection(Of ARTICLE_COMPOSANT)("ARTICLE_COMPOSANTs")
        End Get
    End Property
    <Association("DOCLIGNEReferencesARTICLE_ETAPE", GetType(DOCLIGNE))>
    Public ReadOnly Property DOCLIGNEs() As XPCollection(Of DOCLIGNE)
        Get
            Return GetCollection(Of DOCLIGNE)("DOCLIGNEs")
        End Get
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

Public Class ARTICLE_FAMILLE
    Inherits DevExpress.Xpo.XPLiteObject
    Private ffam_code As Integer
    <Key(True)>
    Public Property fam_code() As Integer
        Get
            Return ffam_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("fam_code", ffam_code, value)
        End Set
    End Property
    Private ffam_libelle As String
    <Size(50)>
    Public Property fam_libelle() As String
        Get
            Return ffam_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("fam_libelle", ffam_libelle, value)
        End Set
    End Property
    Private ffam_prefixe As String
    <Size(5)>
    Public Property fam_prefixe() As String
        Get
            Return ffam_prefixe
        End Get
        Set(ByVal value As String)
            SetPropertyValue("fam_prefixe", ffam_prefixe, value)
        End Set
    End Property
    Private ffam_couleur As Integer
    Public Property fam_couleur() As Integer
        Get
            Return ffam_couleur
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("fam_couleur", ffam_couleur, value)
        End Set
    End Property
    Private ffam_couleurPolice As Integer
    Public Property fam_couleurPolice() As Integer
        Get
            Return ffam_couleurPolice
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("fam_couleurPolice", ffam_couleurPolice, value)
        End Set
    End Property
    Private ffam_image As Byte()
    Public Property fam_image() As Byte()
        Get
            Return ffam_image
        End Get
        Set(ByVal value As Byte())
            SetPropertyValue("fam_image", ffam_image, value)
        End Set
    End Property
    Private ffam_visibleTuile As Boolean
    Public Property fam_visibleTuile() As Boolean
        Get
            Return ffam_visibleTuile
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("fam_visibleTuile", ffam_visibleTuile, value)
        End Set
    End Property
    Private ffam_publicationWeb As Boolean
    Public Property fam_publicationWeb() As Boolean
        Get
            Return ffam_publicationWeb
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("fam_publicationWeb", ffam_publicationWeb, value)
        End Set
    End Property
    Private ffam_idWeb As System.Nullable(Of Long)
    Public Property fam_idWeb() As System.Nullable(Of Long)
        Get
            Return ffam_idWeb
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            SetPropertyValue("fam_idWeb", ffam_idWeb, value)
        End Set
    End Property
    Private ffam_user As String
    Public Property fam_user() As String
        Get
            Return ffam_user
        End Get
        Set(ByVal value As String)
            SetPropertyValue("fam_user", ffam_user, value)
        End Set
    End Property
    Private ffam_dateModif As Date
    Public Property fam_dateModif() As Date
        Get
            Return ffam_dateModif
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("fam_dateModif", ffam_dateModif, value)
        End Set
    End Property
    Private ffam_ordre As Integer
    Public Property fam_ordre() As Integer
        Get
            Return ffam_ordre
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("fam_ordre", ffam_ordre, value)
        End Set
    End Property
    <Association("ARTICLE_ReferencesARTICLE_FAMILLE", GetType(ARTICLE))>
    Public ReadOnly Property ARTICLEs() As XPCollection(Of ARTICLE)
        Get
            Return GetCollection(Of ARTICLE)("ARTICLEs")
        End Get
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        fam_dateModif = Now
        fam_user = System.Environment.UserName
    End Sub
    Protected Overrides Sub OnSaving()
        fam_dateModif = Now
        fam_user = System.Environment.UserName
    End Sub
    Public Function isPrefixeDoublon(ByVal uow As UnitOfWork) As Boolean

        If String.IsNullOrEmpty(fam_prefixe) Then Return False

        Dim _famille As ARTICLE_FAMILLE
        _famille = uow.FindObject(Of ARTICLE_FAMILLE)(
            CriteriaOperator.And(New BinaryOperator("fam_prefixe", fam_prefixe),
                                 New BinaryOperator("fam_code", fam_code, BinaryOperatorType.NotEqual)))

        If _famille IsNot Nothing Then
            Return True
        End If

        Return False

    End Function


    Public Sub saveRepxSql(ByVal uow As UnitOfWork, cheminFile As String)

        Try
            If Not String.IsNullOrEmpty(cheminFile) Then

                Dim connString As String = System.Configuration.ConfigurationManager.AppSettings("dbConnexion")

                Dim _cnxSql = New System.Data.SqlClient.SqlConnection(connString)
                Dim query = ""

                Dim _famille As ARTICLE_FAMILLE
                _famille = uow.FindObject(Of ARTICLE_FAMILLE)(New BinaryOperator("fam_code", fam_code))

                If IsNothing(_famille) Then

                    query = "INSERT INTO ARTICLE_FAMILLE (fam_libelle,fam_image,fam_prefixe,fam_couleur,fam_couleurPolice) VALUES (@libelle, @BLOBData, @prefixe, " & fam_couleur & "," & fam_couleurPolice & ")"
                Else
                    query = "UPDATE ARTICLE_FAMILLE SET fam_image = @BLOBData WHERE fam_code = " & fam_code

                End If

                Dim cmd As New System.Data.SqlClient.SqlCommand(query, _cnxSql)
                cmd.Parameters.AddWithValue("@libelle", If(fam_libelle, ""))
                cmd.Parameters.AddWithValue("@prefixe", If(fam_prefixe, ""))
                Dim BLOBData As New System.IO.FileStream(cheminFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                'Read blob into a byte array
                Dim ByteData(BLOBData.Length - 1) As Byte

                BLOBData.Read(ByteData, 0, ByteData.Length)

                BLOBData.Close()
                'Use a SQL parameter to pass a byte array 
                'into the command object
                Dim param_blob As System.Data.SqlClient.SqlParameter

                param_blob = New System.Data.SqlClient.SqlParameter("@BLOBData",
                                     SqlDbType.VarBinary,
                                     ByteData.Length,
                                     ParameterDirection.Input,
                                     False,
                                     0,
                                     0,
                                     Nothing,
                                     DataRowVersion.Current,
                                     ByteData)

                cmd.Parameters.Add(param_blob)

                Try
                    _cnxSql.Open()
                    cmd.ExecuteNonQuery()
                Finally
                    cmd.Dispose()
                    _cnxSql.Close()
                End Try

            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try


    End Sub

End Class

End Namespace
