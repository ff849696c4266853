''' <summary>
''' Reorders date strings split on "/" and translates between month numbers and Spanish month
''' abbreviations or names, and also builds the current date and time. Most methods split their
''' input and index fields 0 to 2, so fewer parts raise an index error and extra parts are ignored.
''' Two private tables do the translation: MaquilaMesALetra serves the long and text-box formats,
''' and MaquilaMesANumero serves ExtraeMesPeriodo. An unknown month never fails in either direction
''' and falls back to January.
''' </summary>
Public Class FechaHora
    Public Function GetFechaMMDDAAAA(ByVal Fecha As String) As String
        Dim ArrFecha As Array = Split(Fecha, "/")
        ' The three fields come back in the same order. A time after the year stays with the last
        ' field, so "12/03/2024 10:30" returns unchanged.
        Return ArrFecha(0) & "/" & ArrFecha(1) & "/" & ArrFecha(2)
    End Function
    Public Function GetFechaMMDDAAAALarga(ByVal Fecha As String) As String
        ' Mid keeps only the first 10 characters, which drops a trailing time. This needs a
        ' two-digit day and month: "05/03/2024 10:00" gives "05/Mar/2024", but "5/3/2024 10:00"
        ' leaves "2024 1" as the year.
        Dim ArrFecha As Array = Split(Mid(Fecha, 1, 10), "/")
        Return ArrFecha(0) & "/" & MaquilaMesALetra(ArrFecha(1)) & "/" & ArrFecha(2)
    End Function
    Public Function GetFechaMMDDAAAALargaOnlyYear(ByVal Fecha As String) As String
        Dim ArrFecha As Array = Split(Mid(Fecha, 1, 10), "/")
        ' Takes the third field of the same 10-character cut, so the same two-digit padding rule
        ' applies.
        Return ArrFecha(2)
    End Function
    Public Function GetFechaDDMMAAAA(ByVal Fecha As String) As String
        Dim ArrFecha As Array = Split(Fecha, "/")
        ' Swaps the first two fields, so "03/15/2024" gives "15/03/2024". Applying it twice
        ' restores the input.
        Return ArrFecha(1) & "/" & ArrFecha(0) & "/" & ArrFecha(2)
    End Function
    Public Function FormateaFechaTextBox(ByVal Fecha As String) As String
        Dim ArrFecha As Array = Split(Fecha, "/")
        ' Works like the long format but joins with hyphens and does not truncate, so "05/03/2024"
        ' gives "05-Mar-2024".
        Return ArrFecha(0) & "-" & MaquilaMesALetra(ArrFecha(1)) & "-" & ArrFecha(2)
    End Function
    ''' <summary>
    ''' Accepts both the abbreviation and the full name of each month. Any other text, including an
    ''' empty string, matches Case Else and gives "01".
    ''' </summary>
    Private Function MaquilaMesANumero(ByVal Mes As String) As String
        Dim Result As String = ""

        Select Case Mes
            Case "Ene"
                Result = "01"
            Case "Enero"
                Result = "01"
            Case "Feb"
                Result = "02"
            Case "Febrero"
                Result = "02"
            Case "Mar"
                Result = "03"
            Case "Marzo"
                Result = "03"
            Case "Abr"
                Result = "04"
            Case "Abril"
                Result = "04"
            Case "May"
                Result = "05"
            Case "Mayo"
                Result = "05"
            Case "Jun"
                Result = "06"
            Case "Junio"
                Result = "06"
            Case "Jul"
                Result = "07"
            Case "Julio"
                Result = "07"
            Case "Ago"
                Result = "08"
            Case "Agosto"
                Result = "08"
            Case "Sep"
                Result = "09"
            Case "Septiembre"
                Result = "09"
            Case "Oct"
                Result = "10"
            Case "Octubre"
                Result = "10"
            Case "Nov"
                Result = "11"
            Case "Noviembre"
                Result = "11"
            Case "Dic"
                Result = "12"
            Case "Diciembre"
                Result = "12"
            Case Else
                Result = "01"
        End Select

        Return Result
    End Function
    ''' <summary>
    ''' Accepts padded and unpadded numbers, so "03" and "3" both give "Mar". Values such as "003",
    ''' "13" or "" give "Ene".
    ''' </summary>
    Private Function MaquilaMesALetra(ByVal Mes As String) As String
        Dim Result As String = ""

        Select Case Mes
            Case "01"
                Result = "Ene"
            Case "02"
                Result = "Feb"
            Case "03"
                Result = "Mar"
            Case "04"
                Result = "Abr"
            Case "05"
                Result = "May"
            Case "06"
                Result = "Jun"
            Case "07"
                Result = "Jul"
            Case "08"
                Result = "Ago"
            Case "09"
                Result = "Sep"
            Case "10"
                Result = "Oct"
            Case "11"
                Result = "Nov"
            Case "12"
                Result = "Dic"
            Case "1"
                Result = "Ene"
            Case "2"
                Result = "Feb"
            Case "3"
                Result = "Mar"
            Case "4"
                Result = "Abr"
            Case "5"
                Result = "May"
            Case "6"
                Result = "Jun"
            Case "7"
                Result = "Jul"
            Case "8"
                Result = "Ago"
            Case "9"
                Result = "Sep"
            Case "10"
                Result = "Oct"
            Case "11"
                Result = "Nov"
            Case "12"
                Result = "Dic"
            Case Else
                Result = "Ene"
        End Select
        Return Result
    End Function
    Public Function ExtraeMesPeriodo(ByVal Periodo As String) As String
        ' The period is year and month joined by "-", so "2024-Mar" or "2024-Marzo" gives "03". A
        ' period without a hyphen has no second field and raises an error.
        Dim ArrFecha As Array = Split(Periodo, "-")
        Return MaquilaMesANumero(ArrFecha(1))
    End Function
    Public Function ReduceDiasAFecha(ByVal Fecha As String, ByVal Dias As Integer) As String
        Dim ArrFecha As Array = Split(Fecha, "/")
        ' The fields are day, month and year; DateSerial carries a day below 1 into the months
        ' before, e.g. "15/03/2024" with 5 gives "10/03/2024" and "03/03/2024" gives "27/02/2024".
        Return DateSerial(ArrFecha(2), ArrFecha(1), ArrFecha(0) - Dias).ToString("dd'/'MM'/'yyyy")
    End Function
    ''' <summary>
    ''' "2024-Mar" gives "2024". The text is not checked as a number.
    ''' </summary>
    Public Function ExtraeAgePeriodo(ByVal Periodo As String) As String
        Dim ArrFecha As Array = Split(Periodo, "-")
        Return ArrFecha(0)
    End Function
    Public Function GetTotalDiasMes(ByVal Age As String, ByVal Mes As String) As String
        ' Both strings are converted implicitly to Integer, and the count comes back as text, so
        ' "2024", "02" gives "29". Non-numeric text or a month outside 1 to 12 throws.
        Return Date.DaysInMonth(Age, Mes)
    End Function
    Public Function GetFechaActual() As Date
        ' Built from its parts, so no culture reads day and month the other way round.
        Return DateSerial(Year(Date.Now), Month(Date.Now), Day(Date.Now))
    End Function
    Public Function GetFechaActualDDMMAAAA() As Date
        ' The unpadded string, e.g. "5/3/2024", is converted implicitly to Date, so the current
        ' culture decides which field is read as the day.
        Return Day(Date.Now) & "/" & Month(Date.Now) & "/" & Year(Date.Now)
    End Function
    Public Function GetHoraActual() As Date
        ' Builds text such as "9:5" without padding and converts it to Date. Seconds are dropped.
        Return Hour(Date.Now) & ":" & Minute(Date.Now)
    End Function
    ''' <summary>
    ''' Uses the same table as MaquilaMesALetra but is public, so callers outside the class can use
    ''' it.
    ''' </summary>
    Public Function GetMesALetra(ByVal Mes As String) As String
        Dim Result As String = ""

        Select Case Mes
            Case "01"
                Result = "Ene"
            Case "02"
                Result = "Feb"
            Case "03"
                Result = "Mar"
            Case "04"
                Result = "Abr"
            Case "05"
                Result = "May"
            Case "06"
                Result = "Jun"
            Case "07"
                Result = "Jul"
            Case "08"
                Result = "Ago"
            Case "09"
                Result = "Sep"
            Case "10"
                Result = "Oct"
            Case "11"
                Result = "Nov"
            Case "12"
                Result = "Dic"
            Case "1"
                Result = "Ene"
            Case "2"
                Result = "Feb"
            Case "3"
                Result = "Mar"
            Case "4"
                Result = "Abr"
            Case "5"
                Result = "May"
            Case "6"
                Result = "Jun"
            Case "7"
                Result = "Jul"
            Case "8"
                Result = "Ago"
            Case "9"
                Result = "Sep"
            Case "10"
                Result = "Oct"
            Case "11"
                Result = "Nov"
            Case "12"
                Result = "Dic"
            Case Else
                Result = "Ene"
        End Select
        Return Result
    End Function
End Class
