' Static date helpers for weeks, months and years, plus due-date calculation and a loose check of
' year-month-day strings. The week helpers count Monday as day 1 and Sunday as day 7.
' PremierJourSemaine feeds DernierJourSemaine, and NumSemaine feeds SemaineJour.
' getDateFromAnneeSemNumJour takes a day number in the same 1 to 7 range that getNumJour produces
' from French day names. CalculEcheance reads monthly cutoff days from the first DOSSIER found
' through the given unit of work and builds on GetFirstDateOfMonth and GetLastDateOfMonth.
' verifDate sends conversion errors to Messaging.LogMsg.
Imports ZenvaLin.ORDER

Namespace Ralnono.Core

    Public Class FonctionsDate
        ''' <summary>
        ''' True only when madate equals the default Date value, midnight on 1 January of year 1.
        ''' CompareTo compares ticks, so any time of day on that date gives False.
        ''' </summary>
        Public Shared Function DateIsnothing(ByVal madate As Date) As Boolean
            If madate.CompareTo(Nothing) = 0 Then
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Lundi de la semaine
        ''' </summary>
        ''' <param name="madate"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function PremierJourSemaine(ByVal madate As Date) As Date
            Dim jWeekDay As Integer
            Dim dateDeb As Date

            ' With Monday first, Weekday gives 1 for Monday through 7 for Sunday, so stepping back
            ' weekday minus 1 days reaches the Monday. For example, a Thursday at 15:30 gives 4
            ' and steps back 3 days.
            jWeekDay = Weekday(madate, FirstDayOfWeek.Monday)
            If jWeekDay = 1 Then
                ' DateSerial rebuilds the date from its parts, which drops the time of day, so
                ' both branches return the Monday at midnight.
                Return DateSerial(DatePart(DateInterval.Year, madate), DatePart(DateInterval.Month, madate), DatePart(DateInterval.Day, madate))
            Else
                jWeekDay = jWeekDay - 1
                dateDeb = DateAdd(DateInterval.Day, -jWeekDay, madate)
                Return DateSerial(DatePart(DateInterval.Year, dateDeb), DatePart(DateInterval.Month, dateDeb), DatePart(DateInterval.Day, dateDeb))
            End If
        End Function
        ''' <summary>
        ''' Returns the Sunday of the same Monday-based week, at midnight because it builds on
        ''' PremierJourSemaine.
        ''' </summary>
        Public Shared Function DernierJourSemaine(ByVal madate As Date) As Date
            Return DateAdd(DateInterval.Day, 6, PremierJourSemaine(madate))
        End Function
        Public Shared Function NumSemaine(ByVal dat As Date) As Integer
            If IsDate(dat) Then
                ' With Sunday first, Weekday returns 1 to 7 from Sunday to Saturday, the same
                ' values as the FirstDayOfWeek members compared below. Each weekday is moved
                ' forward to the Sunday that ends its Monday-based week, and a Sunday stays put,
                ' so all seven days of a week are numbered through the same date.
                Dim vjr As Integer = Weekday(dat, FirstDayOfWeek.Sunday)
                If vjr = FirstDayOfWeek.Monday Then
                    dat = dat.AddDays(6)
                End If
                If vjr = FirstDayOfWeek.Tuesday Then
                    dat = dat.AddDays(5)
                End If
                If vjr = FirstDayOfWeek.Wednesday Then
                    dat = dat.AddDays(4)
                End If
                If vjr = FirstDayOfWeek.Thursday Then
                    dat = dat.AddDays(3)
                End If
                If vjr = FirstDayOfWeek.Friday Then
                    dat = dat.AddDays(2)
                End If
                If vjr = FirstDayOfWeek.Saturday Then
                    dat = dat.AddDays(1)
                End If
                ' "ww" with these arguments counts weeks that start on Monday, where week 1 is the
                ' first week with at least four days in the year.
                Return DatePart("ww", dat, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays)
            Else
                Return 0
            End If
        End Function
        Public Shared Function SemaineJour(ByVal madate As Date) As String
            ' Formats the result as a two-digit week, a slash, then the weekday with Monday as 1.
            ' For example, week 5 on a Wednesday gives "05/3", and weeks 10 and up keep their two
            ' digits.
            Dim valSem As String = NumSemaine(madate).ToString

            If valSem.Length = 1 Then
                valSem = "0" & valSem
            End If
            Return valSem & "/" & Weekday(madate, FirstDayOfWeek.Monday)
        End Function
        Public Shared Function GetLastDateOfMonth(ByVal dDate As Date) As Date
            ' Day 0 of the next month is the last day of this one, so February gives 28 or 29. For
            ' December, month 13 rolls into January of the next year, so the result is 31
            ' December. The time of day is dropped.
            Return DateSerial((Year(dDate)), (Month(dDate) + 1), 0)
        End Function
        Public Shared Function GetFirstDateOfYear(ByVal dDate As Date) As Date
            Return DateSerial(Year(dDate), 1, 1)
        End Function

        Public Shared Function GetLastDateOfYear(ByVal dDate As Date) As Date
            Return DateSerial(Year(dDate), 12, 31)
        End Function

        Public Shared Function GetFirstDateOfMonth(ByVal dDate As Date) As Date
            Return DateSerial(Year(dDate), Month(dDate), 1)
        End Function
        ''' <summary>
        ''' Returns the date of day numJour (1 for Monday to 7 for Sunday, as from getNumJour) in
        ''' week semaine of annee, where week 1 is the first week with four days in the year.
        ''' </summary>
        Public Shared Function getDateFromAnneeSemNumJour(ByVal annee As Integer, ByVal semaine As Integer, ByVal numJour As Integer) As Date
            Dim dateDebutSemaine As Date
            ' Holds 4 January, which under the four-day rule always falls in week 1, so it anchors
            ' the count.
            Dim premierJanvier As Date = New Date(annee, 1, 4)

            Dim nbSemaineEnJour As Integer = (semaine - 1) * 7
            ' DayOfWeek numbers Sunday 0 and Monday 1 to Saturday 6, so Sunday needs its own case
            ' to step back 6 days to its Monday; other days step back DayOfWeek minus 1. Example:
            ' 4 January on a Thursday (4), week 3, day 2: 14 minus 3 gives 11 days, which reaches
            ' the Monday of week 3, and one more day gives the Tuesday.
            If premierJanvier.DayOfWeek = DayOfWeek.Sunday Then
                nbSemaineEnJour -= 6
            Else
                nbSemaineEnJour -= (premierJanvier.DayOfWeek - 1)
            End If

            dateDebutSemaine = premierJanvier.AddDays(nbSemaineEnJour)
            ' numJour is not range-checked, so values outside 1 to 7 land in the previous or next
            ' week.
            Return dateDebutSemaine.AddDays(numJour - 1)

        End Function

        ''' <summary>
        ''' Computes a due date from a document date. Type "N" adds NbJours days, "F" ends at a
        ''' month's last day, and "L" ends at a month's last day then adds LeJour days. Any other
        ''' Type returns the default Date value.
        ''' </summary>
        Public Shared Function CalculEcheance(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal DatePiece As Date, ByVal Type As String, ByVal NbJours As Integer, ByVal LeJour As Integer) As Date
            Dim MADATE As Date
            ' Only the first DOSSIER with a dos_code of at least 1 is used; when none exists, the
            ' cutoff day stays 25.
            Dim oDossier As DOSSIER = uow.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
            Dim MaxJour As Integer = 25

            If Not IsNothing(oDossier) Then
                ' The cutoff comes from the soc_ field for the document's month. A document dated
                ' after the cutoff day is treated as belonging to the next month.
                Select Case DatePiece.Month
                    Case 1
                        MaxJour = oDossier.soc_janvier
                    Case 2
                        MaxJour = oDossier.soc_fevrier
                    Case 3
                        MaxJour = oDossier.soc_mars
                    Case 4
                        MaxJour = oDossier.soc_avril
                    Case 5
                        MaxJour = oDossier.soc_mai
                    Case 6
                        MaxJour = oDossier.soc_juin
                    Case 7
                        MaxJour = oDossier.soc_juillet
                    Case 8
                        MaxJour = oDossier.soc_aout
                    Case 9
                        MaxJour = oDossier.soc_septembre
                    Case 10
                        MaxJour = oDossier.soc_octobre
                    Case 11
                        MaxJour = oDossier.soc_novembre
                    Case 12
                        MaxJour = oDossier.soc_decembre
                End Select
            End If

            Select Case Type
                Case "N"
                    ' A cutoff of 0 turns off the next-month rule for "N".
                    If MaxJour <> 0 Then
                        If DatePiece.Day <= MaxJour Then
                            MADATE = DatePiece.AddDays(NbJours)
                        Else
                            ' Past the cutoff, the days count from the first day of the next month.
                            MADATE = GetFirstDateOfMonth(DatePiece.AddMonths(1)).AddDays(NbJours)
                        End If
                    Else
                        MADATE = DatePiece
                        MADATE = MADATE.AddDays(NbJours)

                    End If
                Case "F"
                    ' There is no zero check here, so with a cutoff of 0 every date takes the
                    ' after-cutoff branch.
                    If DatePiece.Day <= MaxJour Then
                        MADATE = GetLastDateOfMonth(DatePiece)
                        ' A multiple of 30 is read as whole months: 60 days from the 10th with
                        ' cutoff 25 adds 2 months, then moves to that month's last day. NbJours 0
                        ' also counts as a multiple and gives the end of the current month. Other
                        ' counts add plain days before moving to month end.
                        If NbJours Mod 30 = 0 Then
                            MADATE = DatePiece.AddMonths(NbJours / 30)
                        Else
                            MADATE = DatePiece.AddDays(NbJours)
                        End If
                        MADATE = GetLastDateOfMonth(MADATE)
                    Else
                        MADATE = GetLastDateOfMonth(DatePiece)
                        ' After the cutoff, one extra month is added for multiples of 30, so 60
                        ' days from the 28th ends on the last day of the third month ahead. Other
                        ' day counts are handled as before the cutoff.
                        If NbJours Mod 30 = 0 Then
                            MADATE = DatePiece.AddMonths(CInt(NbJours / 30) + 1)
                        Else
                            MADATE = DatePiece.AddDays(NbJours)
                        End If
                        MADATE = GetLastDateOfMonth(MADATE)
                    End If
                Case "L"
                    ' Example: 30 days from the 20th lands in the next month and moves to that
                    ' month's last day; LeJour 10 then gives the 10th of the month after.
                    MADATE = DatePiece.AddDays(NbJours)
                    MADATE = GetLastDateOfMonth(MADATE)
                    MADATE = DateAdd(DateInterval.Day, LeJour, MADATE)
            End Select
            Return MADATE
        End Function
        ''' <summary>
        ''' Vérifie que est une date valide sous la forme AAAA-MM-JJ
        ''' </summary>
        ''' <param name="strDate"></param>
        ''' <returns></returns>
        Public Shared Function verifDate(ByVal strDate As String) As Boolean
            Dim strAnnee As String = ""
            Dim strMois As String = ""
            Dim strJour As String = ""
            Dim annee As Integer = 0
            Dim mois As Integer = 0
            Dim jour As Integer = 0


            Try
                If Not String.IsNullOrEmpty(strDate) Then
                    ' Only the length and the digits at positions 0 to 3, 5 to 6 and 8 to 9 are
                    ' checked. The characters at positions 4 and 7 are not looked at.
                    If strDate.Length = 10 Then
                        strAnnee = strDate.Substring(0, 4)
                        strMois = strDate.Substring(5, 2)
                        strJour = strDate.Substring(8, 2)

                        ' vérif annee
                        If Not String.IsNullOrEmpty(strAnnee) Then
                            ' CInt throws on non-numeric text, and the Catch below turns that into
                            ' a logged error and False.
                            annee = CInt(strAnnee)
                            If annee >= 1753 And annee <= 9999 Then
                                ' vérif mois
                                If Not String.IsNullOrEmpty(strMois) Then
                                    mois = CInt(strMois)
                                    If mois >= 1 And mois <= 12 Then
                                        If Not String.IsNullOrEmpty(strJour) Then
                                            jour = CInt(strJour)
                                            If jour >= 1 And jour <= 31 Then
                                                Return True
                                            Else
                                                Return False
                                            End If
                                        End If
                                    Else
                                        Return False
                                    End If
                                Else
                                    ' mois invalide
                                    Return False
                                End If
                            Else
                                ' annee invalide
                                Return False
                            End If
                        Else
                            ' annee invalide
                            Return False
                        End If
                    Else
                        ' la date doit etre au format AAAA-MM-JJ
                        Return False
                    End If
                Else
                    ' chaine vide dans la date
                    Return False
                End If

                Return False
            Catch ex As Exception
                ' LogMsg(ex) shows an error box and writes a trace file, so a malformed string
                ' reaches the user as well as returning False.
                Messaging.LogMsg(ex)
                Return False
            End Try

        End Function

        ''' <summary>
        ''' Maps French day names to 1 for Monday through 6 for Saturday, matching numJour in
        ''' getDateFromAnneeSemNumJour. Any other value, including Dimanche and Nothing, gives 7.
        ''' </summary>
        Public Shared Function getNumJour(ByVal nomJour As String) As Integer
            Try
                Select Case nomJour
                    Case "Lundi"
                        Return 1
                    Case "Mardi"
                        Return 2
                    Case "Mercredi"
                        Return 3
                    Case "Jeudi"
                        Return 4
                    Case "Vendredi"
                        Return 5
                    Case "Samedi"
                        Return 6
                    Case Else
                        Return 7
                End Select
            Catch ex As Exception
                Messaging.LogMsg(ex)
                Return 0
            End Try
        End Function
    End Class
End Namespace
