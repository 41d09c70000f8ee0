' Holds voyage data in a shared DataSet and works out passage figures: ETA from distance and
' speed, average speed, and steaming time between two local times. Time zones arrive as
' hour-offset strings. Each calculator first moves local times to UTC by subtracting that offset
' and does its arithmetic in UTC. Voyage lookups read the "VoyageTable" table of VoyDataSet, so it
' must be loaded before any getVoy function runs. NumTextBox limits typing to digits, one decimal
' dot and one sign.
Option Explicit On

Imports System
Imports System.Data
Imports System.Globalization
Imports System.IO.Path
Imports System.Windows.Forms
Imports System.Security.Permissions

Module Helper

    Public __SystemTZ As String = TimeZoneInfo.Local.DisplayName
    Public VoyDataSet As DataSet
    Public VoyFile As String = "VoyDataSet.xml"

    ''' <summary>
    ''' A fresh NumberFormatInfo starts from culture-independent defaults, and only the decimal
    ''' separator is set here. A dot separator lets the strings produced by ToString("#.00") be read
    ''' back correctly by Val, which only understands dots.
    ''' </summary>
    Public Sub Set_App_Decimal_Separator_To_DOT()
        Application.CurrentCulture = New CultureInfo(Application.CurrentCulture.Name) With {
            .NumberFormat = New NumberFormatInfo() With {
                .NumberDecimalSeparator = "."
            }
        }
    End Sub

    Public Function getVoyNames()

        Return (From r As DataRow In VoyDataSet.Tables("VoyageTable").Rows
                Select r("Voyage")).ToArray

    End Function

    ''' <summary>
    ''' Uses the Distance of the first row whose Voyage equals the name, so later duplicate names
    ''' are ignored; the same rule holds for the speed and time-zone lookups below.
    ''' </summary>
    Public Function getVoyDIST(ByVal VoyageName As String)

        Return Val((From r As DataRow In VoyDataSet.Tables("VoyageTable").Rows
                    Where r("Voyage").Equals(VoyageName)
                    Select r("Distance"))(0))

    End Function

    Public Function getVoySPEED(ByVal VoyageName As String)

        Return Val((From r As DataRow In VoyDataSet.Tables("VoyageTable").Rows
                    Where r("Voyage").Equals(VoyageName)
                    Select r("Speed"))(0))

    End Function

    Public Function getVoyDepTZ(ByVal VoyageName As String)

        Return (From r As DataRow In VoyDataSet.Tables("VoyageTable").Rows
                Where r("Voyage").Equals(VoyageName)
                Select r("DEP.TZ"))(0)

    End Function

    Public Function getVoyArrTZ(ByVal VoyageName As String)

        Return (From r As DataRow In VoyDataSet.Tables("VoyageTable").Rows
                Where r("Voyage").Equals(VoyageName)
                Select r("ARR.TZ"))(0)

    End Function

    ''' <summary>
    ''' Takes the text before ")", then strips "(" and "UTC". For example, "(UTC+05:45) Kathmandu"
    ''' becomes "+05:45", giving sign 1 and 5 + 45/60 = 5.75. "(UTC) ..." leaves no colon, so
    ''' indexing part (1) throws and the result is 0.
    ''' </summary>
    Public Function __getUTCOffSet_HOURS(ByVal TZ_DysplayName As String) As Double

        Try

            Dim s As String = (TZ_DysplayName.Split(")")(0)).Replace("(", "").Replace("UTC", "")
            Return Math.Sign(Val(s.Split(":")(0))) * (Val(s.Split(":")(0).Replace("-", "")) + Val(CDbl(s.Split(":")(1)) / 60))

        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Maps offset text such as "+05:30" to the rest of the display name. Only the first zone seen
    ''' for each offset is kept. "+00:00" is rewritten to "00:00" so the zero offset has an unsigned
    ''' key.
    ''' </summary>
    Public Function __getTZList() As Dictionary(Of String, String)

        Dim r As New Dictionary(Of String, String)
        For Each t As TimeZoneInfo In TimeZoneInfo.GetSystemTimeZones()

            Dim s As String = t.DisplayName.Replace("(", "").Replace(")", "").Replace("UTC", "").Replace("+00:00", "00:00")

            If s.StartsWith("+") Or s.StartsWith("-") Or s.StartsWith("00:00") Then

                ' Split with no arguments breaks on whitespace, so the first token is the offset.
                Dim __offset = s.Split()(0)
                Dim __name = s.Replace(__offset, "").Trim

                If Not r.Keys.Contains(__offset) Then
                    r.Add(__offset, __name)
                End If

            End If

        Next
        Return r

    End Function

    ''' <summary>
    ''' The time-zone strings are parsed with CDbl as hours. For example, departing 10:00 at "2" is
    ''' 08:00 UTC. With 120 over a speed of 12 that is 10 hours, reaching 18:00 UTC, and an arrival
    ''' zone of "-5" gives 13:00 local.
    ''' </summary>
    Public Function getETA(ByVal DISTANCE As Double, ByVal SPEED As Double, ByVal DepDate As Date, ByVal DepTime As Date, ByVal DEP_TZ As String, ByVal ARR_TZ As String) As String

        If (DEP_TZ = "") Or (ARR_TZ = "") Then Return "- - -"

        Dim ETA_UTC As Double
        Dim DEP As Date

        ' DepDate keeps its own time part; only the hour and minute of DepTime are added, and
        ' seconds are dropped.
        DEP = DepDate.AddHours(DepTime.Hour)
        DEP = DEP.AddMinutes(DepTime.Minute)
        DEP = DEP.AddHours(CDbl(DEP_TZ) * (-1))

        Try
            ' Speed is rounded to two decimals before dividing. A speed of 0 gives Infinity rather
            ' than an exception, so AddHours below throws and "- - -" is returned.
            ETA_UTC = DISTANCE / (Val(SPEED.ToString("#.00")))
        Catch ex As Exception
            ETA_UTC = 0
        End Try

        Try
            DEP = DEP.AddHours(ETA_UTC)
            DEP = DEP.AddHours(CDbl(ARR_TZ))
            Return DEP.ToString("dd-MM-yyyy" + vbNewLine + "HH:mm")
        Catch ex As Exception
            Return "- - -"
        End Try

    End Function

    ''' <summary>
    ''' For example, 240 over a departure of 06:00 at "1" (05:00 UTC) and an arrival of 02:00 the
    ''' next day at "3" (23:00 UTC) is 18 hours, giving "13.33 knots".
    ''' </summary>
    Public Function getSPEED(ByVal DISTANCE As Double, ByVal DepDate As Date, ByVal DepTime As Date, ByVal ArrDate As Date, ByVal ArrTime As Date, ByVal DEP_TZ As String, ByVal ARR_TZ As String) As String

        If (DEP_TZ = "") Or (ARR_TZ = "") Then Return "- - -"

        Dim TTA_MIN As Double
        Dim TTA_HRS As Double

        Dim DEP As Date
        DEP = DepDate.AddHours(DepTime.Hour)
        DEP = DEP.AddMinutes(DepTime.Minute)
        DEP = DEP.AddHours(CDbl(DEP_TZ) * (-1))

        Dim ARR As Date
        ARR = ArrDate.AddHours(ArrTime.Hour)
        ARR = ARR.AddMinutes(ArrTime.Minute)
        ARR = ARR.AddHours(CDbl(ARR_TZ) * (-1))

        Try
            ' DateDiff counts minute boundaries crossed, so seconds play no part in the passage
            ' time.
            TTA_MIN = DateDiff(DateInterval.Minute, DEP, ARR)
            TTA_HRS = TTA_MIN / 60
        Catch ex As Exception
            Return "- - -"
        End Try

        If DISTANCE <= 0 Then Return "- Check the Distance -"
        If TTA_MIN <= 0 Then Return "- Check Time and TZ -"

        Try
            Return (Val(DISTANCE / TTA_HRS)).ToString("#.00 knots")
        Catch ex As Exception
            Return "- - -"
        End Try

    End Function

    ''' <summary>
    ''' Uses the same UTC conversion as getSPEED, but every failure returns an empty string instead
    ''' of a message.
    ''' </summary>
    Public Function getSTEAMTIME_BTW_DATES(ByVal DepDate As Date, ByVal DepTime As Date, ByVal ArrDate As Date, ByVal ArrTime As Date, ByVal DEP_TZ As String, ByVal ARR_TZ As String) As String

        If (DEP_TZ = "") Or (ARR_TZ = "") Then Return ""

        Dim TTA_MIN As Double
        Dim TTA_HRS As Double

        Dim DEP As Date
        DEP = DepDate.AddHours(DepTime.Hour)
        DEP = DEP.AddMinutes(DepTime.Minute)
        DEP = DEP.AddHours(CDbl(DEP_TZ) * (-1))

        Dim ARR As Date
        ARR = ArrDate.AddHours(ArrTime.Hour)
        ARR = ARR.AddMinutes(ArrTime.Minute)
        ARR = ARR.AddHours(CDbl(ARR_TZ) * (-1))

        Try
            TTA_MIN = DateDiff(DateInterval.Minute, DEP, ARR)
            TTA_HRS = TTA_MIN / 60
        Catch ex As Exception
            Return ""
        End Try

        If TTA_MIN <= 0 Then Return ""

        Try
            ' The hours are rounded to two decimals through a format round trip before being shown
            ' and passed on.
            Dim d As Double = CDbl(Val(TTA_HRS).ToString("#.00"))
            Return String.Format("[TTG: {0} hrs]{1}{2}", d, vbNewLine, Form1.ConvertToSting(d))
        Catch ex As Exception
            Return ""
        End Try

    End Function

End Module

Public Class NumTextBox
    Inherits TextBox
    Public Sub New()
        MyBase.New()
        ' With Option Strict off, the integer 0 is converted to the text "0".
        Text = 0
    End Sub
    Private Sub NumTextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress
        ' Any key outside digits, dot, comma, plus, minus and backspace is swallowed.
        If (e.KeyChar >= "0" And e.KeyChar <= "9" Or e.KeyChar = "." Or e.KeyChar = "," Or e.KeyChar = "-" Or e.KeyChar = "+" Or e.KeyChar = ControlChars.Back Or e.KeyChar = "."c) Then
            Select Case e.KeyChar
                Case ",", "."
                    ' A comma is rewritten to a dot, so only one decimal mark of either kind is
                    ' accepted.
                    e.KeyChar = "."
                    If Text.Contains(".") Then e.Handled = True
                Case "-", "+"
                    ' Only one sign character is allowed, wherever the caret is placed.
                    If (Text.Contains("+") Or Text.Contains("-")) Then e.Handled = True
            End Select

        Else
            e.Handled = True
        End If
    End Sub
End Class
