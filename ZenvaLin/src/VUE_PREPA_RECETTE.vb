' Maps rows of a data source named after the class onto an XPO object. The class has no Persistent
' attribute, so XPO uses the class name as the table name, and each public field binds to the
' column named in its attribute. The members are plain fields, so assigning them raises no change
' notifications.
Imports DevExpress.Xpo

Public Class VUE_PREPA_RECETTE
    Inherits XPLiteObject

    ''' <summary>
    ''' Key(False) means XPO never generates this value, so each row must already hold a distinct
    ''' dol_codeComposant; rows that share one resolve to a single object.
    ''' </summary>
    <Persistent("dol_codeComposant")> <Key(False)> Public dol_codeComposant As Integer
    <Persistent("dol_code")> Public dol_code As Integer

    <Persistent("dol_numEdition")> Public dol_numEdition As Integer
    <Persistent("doe_piece")> Public doe_piece As String
    <Persistent("CompQtePoids")> Public CompQtePoids As Decimal
    <Persistent("CompQteSigne")> Public CompQteSigne As Decimal
    <Persistent("CompPoidsSigne")> Public CompPoidsSigne As Decimal
    <Persistent("CompQuantite")> Public CompQuantite As Decimal
    <Persistent("CompparCbPortion")> Public CompparCbPortion As Decimal
    <Persistent("CompQtePortion")> Public CompQtePortion As Decimal

    <Persistent("dol_commentaire")> Public dol_commentaire As String
    <Persistent("art_code")> Public art_code As String
    <Persistent("art_libelle")> Public art_libelle As String
    <Persistent("art_recette")> Public art_recette As String
    <Persistent("art_commentaire")> Public art_commentaire As String
    <Persistent("CodeComposant")> Public CodeComposant As String
    <Persistent("LibComposant")> Public LibComposant As String
    <Persistent("QteComposant")> Public QteComposant As Decimal
    <Persistent("PoidsComposant")> Public PoidsComposant As Decimal
    <Persistent("CommentaireComposant")> Public CommentaireComposant As String
    <Persistent("Ordre")> Public Ordre As Integer
    <Persistent("dol_quantite")> Public dol_quantite As Decimal
    <Persistent("UniteComposant")> Public UniteComposant As String
    <Persistent("dol_codeMin")> Public dol_codeMin As Integer
    <Persistent("dol_ordreComposant")> Public dol_ordreComposant As Integer

    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Use this overload to load within a given Session or UnitOfWork; the parameterless
    ''' constructor falls back to XPO's default session.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Adds nothing to the base behaviour; XPO calls it only for newly created objects, not for
    ''' rows loaded from the database.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
