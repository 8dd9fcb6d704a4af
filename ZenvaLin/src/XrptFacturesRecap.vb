''' <summary>
''' List of the pieces the caller sets as DataSource (DOCENTETE), with HT and VAT totals. The
''' caller fills ParamFiltreDate with the period and the header parameters through getParamEntete.
''' </summary>
Public Class XrptFacturesRecap

End Class
