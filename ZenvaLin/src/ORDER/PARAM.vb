' Maps a parameter record whose string code of up to 30 characters identifies a label, a group
' code and a value. The value is stored as text whatever it represents, so any typed use needs a
' conversion.
Imports DevExpress.Xpo

Namespace ORDER
Partial Public Class PARAM
    Inherits XPBaseObject


    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    Private fpar_code As String
    <KeyAttribute()>
    <SizeAttribute(30)>
    Public Property par_code() As String
        Get
            Return fpar_code
        End Get
        Set(ByVal value As String)
            SetPropertyValue("par_code", fpar_code, value)
        End Set
    End Property
    Private fpar_libelle As String
    ''' <summary>
    ''' With no SizeAttribute, XPO uses its default string size for this column, as it does for
    ''' par_valeur.
    ''' </summary>
    Public Property par_libelle() As String
        Get
            Return fpar_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("par_libelle", fpar_libelle, value)
        End Set
    End Property
    ''' <summary>
    ''' pag_code is a plain string, not an XPO association, so nothing here ties it to an existing
    ''' PARAM_GROUPE key.
    ''' </summary>
    Private fpag_code As String
    <SizeAttribute(30)>
    Public Property pag_code() As String
        Get
            Return fpag_code
        End Get
        Set(ByVal value As String)
            SetPropertyValue("pag_code", fpag_code, value)
        End Set
    End Property
    Private fpar_valeur As String
    Public Property par_valeur() As String
        Get
            Return fpar_valeur
        End Get
        Set(ByVal value As String)
            SetPropertyValue("par_valeur", fpar_valeur, value)
        End Set
    End Property

End Class
End Namespace
