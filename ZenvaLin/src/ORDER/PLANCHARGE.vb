Imports DevExpress.Xpo
Namespace ORDER
    ''' <summary>
    ''' One row of the weekly workload plan. As an XPLiteObject it has no optimistic lock field and
    ''' is deleted outright rather than marked deleted. Each setter passes its own property name to
    ''' SetPropertyValue, and a wrong name would break change notification for that property.
    ''' </summary>
    Public Class PLANCHARGE
        Inherits XPLiteObject


        ''' <summary>
        ''' Key(True) makes XPO generate plc_code when the row is first saved, so callers do not
        ''' assign it.
        ''' </summary>
        Private fplc_code As Integer
        ''' <summary>
        ''' Without a Persistent attribute, XPO names the table after the class and each column
        ''' after its property. Renaming plc_code or any other property here therefore changes the
        ''' column it reads and writes, and existing data would no longer map.
        ''' </summary>
        <Key(True)> _
        Public Property plc_code() As Integer
            Get
                ' Each getter returns its backing field directly, so reading a property touches no
                ' database and raises no notification. The value seen is whatever was last put in
                ' the field, by a setter or by XPO's loading.
                Return Me.fplc_code
            End Get
            Set(ByVal Value As Integer)
                ' SetPropertyValue writes through the ByRef field argument and raises the change
                ' only when the new value differs from the stored one. Assigning the same key
                ' twice in a row therefore notifies once.
                SetPropertyValue("plc_code", fplc_code, Value)
            End Set
        End Property

        ''' <summary>
        ''' A new row leaves plc_type as Nothing, and saving it without assigning one puts NULL in
        ''' the column, not an empty string. Readers of plc_type must allow for Nothing.
        ''' </summary>
        Private fplc_type As String
        ''' <summary>
        ''' Size(50) only sets the column length; this class does not check length, so the database
        ''' handles longer strings.
        ''' </summary>
        <Size(50)> _
        Public Property plc_type() As String
            Get
                Return Me.fplc_type
            End Get
            Set(ByVal Value As String)
                ' The setter stores the string as given, with no trimming or case change. "A" and
                ' "A " are two different values, and replacing one with the other counts as a
                ' change.
                SetPropertyValue("plc_type", fplc_type, Value)
            End Set
        End Property


        Private fplc_libelle As String
        ''' <summary>
        ''' plc_libelle has no Size attribute, so XPO maps it with its default string length of 100.
        ''' </summary>
        Public Property plc_libelle() As String
            Get
                Return Me.fplc_libelle
            End Get
            Set(ByVal Value As String)
                ' plc_libelle is stored as given too. An empty string and Nothing are different
                ' values here, so switching between them counts as a change.
                SetPropertyValue("plc_libelle", fplc_libelle, Value)
            End Set
        End Property

        ''' <summary>
        ''' ope_code and of_code are plain codes here, not OPERATION or OFAB references as in
        ''' PRODUCTION, so no association keeps them consistent with those rows.
        ''' </summary>
        Private fope_code As String
        ''' <summary>
        ''' ope_code and of_code share the Size(30) column length. A 31-character code reaches the
        ''' database unchanged, because this class never shortens a value.
        ''' </summary>
        <Size(30)> _
        Public Property ope_code() As String
            Get
                Return Me.fope_code
            End Get
            Set(ByVal Value As String)
                ' Since ope_code is only a string, a code that matches no operation row is still
                ' saved, and code that looks the row up by it has to handle finding nothing.
                SetPropertyValue("ope_code", fope_code, Value)
            End Set
        End Property


        ''' <summary>
        ''' An unset date holds Date.MinValue, which XPO writes as NULL by default.
        ''' </summary>
        Private fplc_date As Date
        Public Property plc_date() As Date
            Get
                Return Me.fplc_date
            End Get
            Set(ByVal Value As Date)
                ' The setter compares the full Date including the time of day. The same day at a
                ' different hour counts as a change and is saved with that time.
                SetPropertyValue("plc_date", fplc_date, Value)
            End Set
        End Property


        Private fplc_dateDelai As Date
        ''' <summary>
        ''' plc_dateDelai is not compared with plc_date, so a deadline earlier than plc_date is
        ''' stored without complaint.
        ''' </summary>
        Public Property plc_dateDelai() As Date
            Get
                Return Me.fplc_dateDelai
            End Get
            Set(ByVal Value As Date)
                SetPropertyValue("plc_dateDelai", fplc_dateDelai, Value)
            End Set
        End Property


        ''' <summary>
        ''' plc_dateDelaiInitial is separate from plc_dateDelai. Nothing here copies one into the
        ''' other, so it keeps its value until a caller overwrites it.
        ''' </summary>
        Private fplc_dateDelaiInitial As Date
        Public Property plc_dateDelaiInitial() As Date
            Get
                Return Me.fplc_dateDelaiInitial
            End Get
            Set(ByVal Value As Date)
                ' Assigning plc_dateDelaiInitial raises the change for that name alone. Listeners
                ' of plc_dateDelai are not notified, since the two properties write separate
                ' fields.
                SetPropertyValue("plc_dateDelaiInitial", fplc_dateDelaiInitial, Value)
            End Set
        End Property


        Private fof_code As String
        ''' <summary>
        ''' Like ope_code, of_code is read by no other setter, so a row can carry an of_code with an
        ''' empty ope_code, or the reverse.
        ''' </summary>
        <Size(30)> _
        Public Property of_code() As String
            Get
                Return Me.fof_code
            End Get
            Set(ByVal Value As String)
                ' Setting of_code to Nothing on a row that had a code counts as a change and saves
                ' NULL.
                SetPropertyValue("of_code", fof_code, Value)
            End Set
        End Property


        ''' <summary>
        ''' of_tempsCharge, of_tempsProd and of_tempsEcart are all stored values, and no setter
        ''' derives one from the others. For example, a charge of 10 and a production of 7 leave
        ''' of_tempsEcart at its old value until a caller sets it.
        ''' </summary>
        Private fof_tempsCharge As Decimal
        ''' <summary>
        ''' of_tempsCharge is not tied to the weekly ChargeS1 to ChargeS15 values either. Changing
        ''' ChargeS3 leaves it as it was.
        ''' </summary>
        Public Property of_tempsCharge() As Decimal
            Get
                Return Me.fof_tempsCharge
            End Get
            Set(ByVal Value As Decimal)
                ' Decimal equality ignores trailing zeros, so assigning 10.0 where 10 is stored
                ' counts as no change and raises no notification.
                SetPropertyValue("of_tempsCharge", fof_tempsCharge, Value)
            End Set
        End Property

        Private fof_tempsProd As Decimal
        ''' <summary>
        ''' Likewise, of_tempsProd is independent of ProdS1 to ProdS15 and of ProdApres.
        ''' </summary>
        Public Property of_tempsProd() As Decimal
            Get
                Return Me.fof_tempsProd
            End Get
            Set(ByVal Value As Decimal)
                ' of_tempsProd accepts any Decimal, including values larger than of_tempsCharge.
                ' No bound is checked when it changes.
                SetPropertyValue("of_tempsProd", fof_tempsProd, Value)
            End Set
        End Property


        Private fof_tempsEcart As Decimal
        ''' <summary>
        ''' of_tempsEcart is stored as given, sign included. A value such as -3 is kept, since
        ''' nothing here clamps it to zero.
        ''' </summary>
        Public Property of_tempsEcart() As Decimal
            Get
                Return Me.fof_tempsEcart
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("of_tempsEcart", fof_tempsEcart, Value)
            End Set
        End Property


        ''' <summary>
        ''' From here the class repeats a Cap, Charge, Prod triple for S1 to S15, then once more for
        ''' Apres. Each value is its own Decimal column, and no total or remainder is computed here.
        ''' </summary>
        Private fCapS1 As Decimal
        ''' <summary>
        ''' Week columns are named exactly as these properties: CapS1, ChargeS1, ProdS1 and so on.
        ''' Any query, criteria string or report that names a week must use the same spelling.
        ''' </summary>
        Public Property CapS1() As Decimal
            Get
                Return Me.fCapS1
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("CapS1", fCapS1, Value)
            End Set
        End Property

        ''' <summary>
        ''' ChargeS1 is not checked against CapS1, so a load above capacity is stored as is. For
        ''' example, CapS1 35 with ChargeS1 42 saves without error.
        ''' </summary>
        Private fChargeS1 As Decimal
        Public Property ChargeS1() As Decimal
            Get
                Return Me.fChargeS1
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ChargeS1", fChargeS1, Value)
            End Set
        End Property

        ''' <summary>
        ''' ProdS1 has no bound either, and negative Decimal values are accepted.
        ''' </summary>
        Private fProdS1 As Decimal
        Public Property ProdS1() As Decimal
            Get
                Return Me.fProdS1
            End Get
            Set(ByVal Value As Decimal)
                ' A new row has 0 in every week value, so a week never filled reads the same as a
                ' week planned with zero capacity, charge or production. Nothing here tells them
                ' apart.
                SetPropertyValue("ProdS1", fProdS1, Value)
            End Set
        End Property

        Private fCapS2 As Decimal
        Public Property CapS2() As Decimal
            Get
                Return Me.fCapS2
            End Get
            Set(ByVal Value As Decimal)
                ' Each setter must pass its own week's name. Writing "CapS1" here would still
                ' store into fCapS2, since that field is the ByRef argument, but would report the
                ' change as CapS1.
                SetPropertyValue("CapS2", fCapS2, Value)
            End Set
        End Property

        Private fChargeS2 As Decimal
        Public Property ChargeS2() As Decimal
            Get
                Return Me.fChargeS2
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ChargeS2", fChargeS2, Value)
            End Set
        End Property

        Private fProdS2 As Decimal
        Public Property ProdS2() As Decimal
            Get
                Return Me.fProdS2
            End Get
            Set(ByVal Value As Decimal)
                ' ProdS2 is set independently of ChargeS2 and CapS2. Assigning all three takes
                ' three setter calls and raises three separate changes, one per property name.
                SetPropertyValue("ProdS2", fProdS2, Value)
            End Set
        End Property

        Private fCapS3 As Decimal
        Public Property CapS3() As Decimal
            Get
                Return Me.fCapS3
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("CapS3", fCapS3, Value)
            End Set
        End Property

        Private fChargeS3 As Decimal
        Public Property ChargeS3() As Decimal
            Get
                Return Me.fChargeS3
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ChargeS3", fChargeS3, Value)
            End Set
        End Property

        Private fProdS3 As Decimal
        Public Property ProdS3() As Decimal
            Get
                Return Me.fProdS3
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ProdS3", fProdS3, Value)
            End Set
        End Property

        ''' <summary>
        ''' The weeks are separate fields, and no method here moves values between them. Shifting
        ''' the plan by one week means copying each Cap, Charge and Prod value from the next week
        ''' into the previous one by hand.
        ''' </summary>
        Private fCapS4 As Decimal
        Public Property CapS4() As Decimal
            Get
                Return Me.fCapS4
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("CapS4", fCapS4, Value)
            End Set
        End Property

        Private fChargeS4 As Decimal
        Public Property ChargeS4() As Decimal
            Get
                Return Me.fChargeS4
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ChargeS4", fChargeS4, Value)
            End Set
        End Property

        Private fProdS4 As Decimal
        Public Property ProdS4() As Decimal
            Get
                Return Me.fProdS4
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ProdS4", fProdS4, Value)
            End Set
        End Property

        Private fCapS5 As Decimal
        Public Property CapS5() As Decimal
            Get
                Return Me.fCapS5
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("CapS5", fCapS5, Value)
            End Set
        End Property

        Private fChargeS5 As Decimal
        Public Property ChargeS5() As Decimal
            Get
                Return Me.fChargeS5
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ChargeS5", fChargeS5, Value)
            End Set
        End Property

        ''' <summary>
        ''' Decimal holds base-10 values exactly, so a fractional value such as 7.25 stays 7.25 in
        ''' memory without binary rounding.
        ''' </summary>
        Private fProdS5 As Decimal
        Public Property ProdS5() As Decimal
            Get
                Return Me.fProdS5
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ProdS5", fProdS5, Value)
            End Set
        End Property

        Private fCapS6 As Decimal
        Public Property CapS6() As Decimal
            Get
                Return Me.fCapS6
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("CapS6", fCapS6, Value)
            End Set
        End Property

        Private fChargeS6 As Decimal
        Public Property ChargeS6() As Decimal
            Get
                Return Me.fChargeS6
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ChargeS6", fChargeS6, Value)
            End Set
        End Property

        Private fProdS6 As Decimal
        Public Property ProdS6() As Decimal
            Get
                Return Me.fProdS6
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ProdS6", fProdS6, Value)
            End Set
        End Property

        ''' <summary>
        ''' The week numbers in the names are positions in the row, with S1 first. Nothing in this
        ''' class ties a slot to a calendar week, so each slot's meaning comes from whoever fills
        ''' it.
        ''' </summary>
        Private fCapS7 As Decimal
        Public Property CapS7() As Decimal
            Get
                Return Me.fCapS7
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("CapS7", fCapS7, Value)
            End Set
        End Property

        Private fChargeS7 As Decimal
        Public Property ChargeS7() As Decimal
            Get
                Return Me.fChargeS7
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ChargeS7", fChargeS7, Value)
            End Set
        End Property

        Private fProdS7 As Decimal
        Public Property ProdS7() As Decimal
            Get
                Return Me.fProdS7
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ProdS7", fProdS7, Value)
            End Set
        End Property

        Private fCapS8 As Decimal
        Public Property CapS8() As Decimal
            Get
                Return Me.fCapS8
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("CapS8", fCapS8, Value)
            End Set
        End Property

        Private fChargeS8 As Decimal
        Public Property ChargeS8() As Decimal
            Get
                Return Me.fChargeS8
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ChargeS8", fChargeS8, Value)
            End Set
        End Property

        Private fProdS8 As Decimal
        Public Property ProdS8() As Decimal
            Get
                Return Me.fProdS8
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ProdS8", fProdS8, Value)
            End Set
        End Property

        Private fCapS9 As Decimal
        Public Property CapS9() As Decimal
            Get
                Return Me.fCapS9
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("CapS9", fCapS9, Value)
            End Set
        End Property

        Private fChargeS9 As Decimal
        Public Property ChargeS9() As Decimal
            Get
                Return Me.fChargeS9
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ChargeS9", fChargeS9, Value)
            End Set
        End Property

        Private fProdS9 As Decimal
        Public Property ProdS9() As Decimal
            Get
                Return Me.fProdS9
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ProdS9", fProdS9, Value)
            End Set
        End Property

        ''' <summary>
        ''' From week 10 the names carry two digits without padding, so the tenth week is CapS10,
        ''' not CapS010. A name built from a number outside 1 to 15 matches no property here.
        ''' </summary>
        Private fCapS10 As Decimal
        Public Property CapS10() As Decimal
            Get
                Return Me.fCapS10
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("CapS10", fCapS10, Value)
            End Set
        End Property

        Private fChargeS10 As Decimal
        Public Property ChargeS10() As Decimal
            Get
                Return Me.fChargeS10
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ChargeS10", fChargeS10, Value)
            End Set
        End Property

        Private fProdS10 As Decimal
        Public Property ProdS10() As Decimal
            Get
                Return Me.fProdS10
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ProdS10", fProdS10, Value)
            End Set
        End Property

        Private fCapS11 As Decimal
        Public Property CapS11() As Decimal
            Get
                Return Me.fCapS11
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("CapS11", fCapS11, Value)
            End Set
        End Property

        ''' <summary>
        ''' Every week property follows the same pattern, with field, property and name string in
        ''' step, as in ChargeS11 with fChargeS11 and "ChargeS11". A bulk edit must keep all three
        ''' aligned.
        ''' </summary>
        Private fChargeS11 As Decimal
        Public Property ChargeS11() As Decimal
            Get
                Return Me.fChargeS11
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ChargeS11", fChargeS11, Value)
            End Set
        End Property

        Private fProdS11 As Decimal
        Public Property ProdS11() As Decimal
            Get
                Return Me.fProdS11
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ProdS11", fProdS11, Value)
            End Set
        End Property

        Private fCapS12 As Decimal
        Public Property CapS12() As Decimal
            Get
                Return Me.fCapS12
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("CapS12", fCapS12, Value)
            End Set
        End Property

        Private fChargeS12 As Decimal
        Public Property ChargeS12() As Decimal
            Get
                Return Me.fChargeS12
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ChargeS12", fChargeS12, Value)
            End Set
        End Property

        Private fProdS12 As Decimal
        Public Property ProdS12() As Decimal
            Get
                Return Me.fProdS12
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ProdS12", fProdS12, Value)
            End Set
        End Property

        Private fCapS13 As Decimal
        Public Property CapS13() As Decimal
            Get
                Return Me.fCapS13
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("CapS13", fCapS13, Value)
            End Set
        End Property

        Private fChargeS13 As Decimal
        Public Property ChargeS13() As Decimal
            Get
                Return Me.fChargeS13
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ChargeS13", fChargeS13, Value)
            End Set
        End Property

        Private fProdS13 As Decimal
        Public Property ProdS13() As Decimal
            Get
                Return Me.fProdS13
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ProdS13", fProdS13, Value)
            End Set
        End Property

        Private fCapS14 As Decimal
        Public Property CapS14() As Decimal
            Get
                Return Me.fCapS14
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("CapS14", fCapS14, Value)
            End Set
        End Property

        Private fChargeS14 As Decimal
        Public Property ChargeS14() As Decimal
            Get
                Return Me.fChargeS14
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ChargeS14", fChargeS14, Value)
            End Set
        End Property

        Private fProdS14 As Decimal
        Public Property ProdS14() As Decimal
            Get
                Return Me.fProdS14
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ProdS14", fProdS14, Value)
            End Set
        End Property

        ''' <summary>
        ''' CapS15, ChargeS15 and ProdS15 close the numbered series, which holds 45 week columns in
        ''' all: 15 weeks of three values.
        ''' </summary>
        Private fCapS15 As Decimal
        Public Property CapS15() As Decimal
            Get
                Return Me.fCapS15
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("CapS15", fCapS15, Value)
            End Set
        End Property

        ''' <summary>
        ''' ChargeS15 is the last numbered charge. Code that walks the weeks by name would stop at
        ''' 15 and reach ChargeApres only by its own name.
        ''' </summary>
        Private fChargeS15 As Decimal
        Public Property ChargeS15() As Decimal
            Get
                Return Me.fChargeS15
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ChargeS15", fChargeS15, Value)
            End Set
        End Property

        Private fProdS15 As Decimal
        Public Property ProdS15() As Decimal
            Get
                Return Me.fProdS15
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("ProdS15", fProdS15, Value)
            End Set
        End Property

        ''' <summary>
        ''' The Apres triple has the same shape as the weekly ones. There is no indexed access over
        ''' the weeks, so adding an S16 takes three more fields, properties and columns.
        ''' </summary>
        Private fCapApres As Decimal
        Public Property CapApres() As Decimal
            Get
                Return Me.fCapApres
            End Get
            Set(ByVal Value As Decimal)
                ' Nothing derives CapApres from the numbered weeks, so a sum of CapS1 to CapS15
                ' does not include it unless the caller adds it in.
                SetPropertyValue("CapApres", fCapApres, Value)
            End Set
        End Property

        Private fChargeApres As Decimal
        Public Property ChargeApres() As Decimal
            Get
                Return Me.fChargeApres
            End Get
            Set(ByVal Value As Decimal)
                ' ChargeApres accepts values above CapApres, the same as the numbered weeks.
                SetPropertyValue("ChargeApres", fChargeApres, Value)
            End Set
        End Property

        Private fProdApres As Decimal
        Public Property ProdApres() As Decimal
            Get
                Return Me.fProdApres
            End Get
            Set(ByVal Value As Decimal)
                ' ProdApres is the last of the 48 Decimal columns in the triples. With the three
                ' of_temps values, the class has 51 Decimal properties, each written only through
                ' its own setter.
                SetPropertyValue("ProdApres", fProdApres, Value)
            End Set
        End Property

#Region "Constructor"
        ''' <summary>
        ''' The session passed here owns the object, and the object is loaded and saved only through
        ''' it.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            ' XPO uses this Session constructor both when code creates a row and when it builds
            ' objects from loaded rows, so the class must keep a constructor with exactly this
            ' parameter.
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' AfterConstruction runs only for new objects, not for rows loaded from the database. It
        ''' sets no defaults, so every Decimal starts at 0 and every Date at Date.MinValue.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            ' Defaults added after the base call go through the same setters. For example, CapS1 =
            ' 35 here would give each new row 35, while rows loaded from the database keep their
            ' stored value.
            MyBase.AfterConstruction()
        End Sub
#End Region
    End Class
End Namespace
