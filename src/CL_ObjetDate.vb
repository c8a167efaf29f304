' Wraps a date-entry dialog (FrmSaisieDate) for callers that need one date, an optional time, or a
' two-date range. Callers may preset Date1 and Date2, which become the starting values when the
' string arguments are not valid dates. LireDate and LirePlage each build a fresh form, seed its
' pickers and show it modally. They copy picker values back into the stored fields only when
' RetourValide is True after the dialog returns. Caption and AffichageDesDates just write into
' CaptionFenetre and FormatDateEcr.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices

<ProgId("CL_ObjetDate_NET.CL_ObjetDate")> Public Class CL_ObjetDate
    Dim vdDate1 As Date
    Dim vdDate2 As Date
    Dim vdHeure As Date

    Public Property Date1() As Date
        Get
            Date1 = vdDate1
        End Get
        Set(ByVal Value As Date)
            vdDate1 = Value
        End Set
    End Property

    Public Property Date2() As Date
        Get
            Date2 = vdDate2
        End Get
        Set(ByVal Value As Date)
            vdDate2 = Value
        End Set
    End Property
    Public Property Heure() As Date
        Get
            Heure = vdHeure
        End Get
        Set(ByVal Value As Date)
            vdHeure = Value
        End Set
    End Property

    Public WriteOnly Property Caption() As String
        Set(ByVal Value As String)
            CaptionFenetre = Value
        End Set
    End Property
    Public WriteOnly Property AffichageDesDates() As String
        Set(ByVal Value As String)
            FormatDateEcr = Value
        End Set
    End Property

    ''' <summary>
    ''' A TypeLecture of 0 also shows and returns the time picker; any other value reads the date
    ''' alone. On cancel, Date1 and Heure keep their previous values.
    ''' </summary>
    Public Function LireDate(ByVal TypeLecture As Short, ByVal vPremDate As String) As Boolean
        Dim FrmSaisieDate As New FrmSaisieDate
        Dim vDate As Date

        If IsDate(vPremDate) Then
            vDate = CDate(vPremDate)
        Else
            vDate = vdDate1
        End If

        ' Hides the second picker and its separator, and narrows the form to a single-date layout.
        FrmSaisieDate.DateTimePicker2.Visible = False
        FrmSaisieDate.LblBarre.Visible = False
        FrmSaisieDate.cmdVA.Left = 80
        FrmSaisieDate.CmdAN.Left = 140
        FrmSaisieDate.Width = 214

        FrmSaisieDate.DateTimePicker1.Value = vDate
        If TypeLecture = 0 Then
            FrmSaisieDate.DateTimePicker3.Visible = True
            FrmSaisieDate.DateTimePicker3.CustomFormat = "HH:mm:ss"
            ' The time picker is seeded from the same vDate, so a string such as "12/03/2020
            ' 14:30" presets both the date and the time.
            FrmSaisieDate.DateTimePicker3.Value = vDate
        End If
        FrmSaisieDate.ShowDialog()
        If RetourValide = True Then
            vdDate1 = FrmSaisieDate.DateTimePicker1.Value
            If TypeLecture = 0 Then vdHeure = FrmSaisieDate.DateTimePicker3.Value
            LireDate = True
        Else : LireDate = False
        End If
        FrmSaisieDate.Close()
        FrmSaisieDate.Dispose()
    End Function

    ''' <summary>
    ''' Keeps the form's layout as built, so both pickers show. Each start value falls back on its
    ''' own: an invalid second string with a valid first one uses the stored Date2.
    ''' </summary>
    Public Function LirePlage(ByVal vPremDate As String, ByVal vDeuxDate As String) As Boolean
        Dim FrmSaisieDate As New FrmSaisieDate
        Dim vDate As Date

        If IsDate(vPremDate) Then
            vDate = CDate(vPremDate)
        Else
            vDate = vdDate1
        End If

        FrmSaisieDate.DateTimePicker1.Value = vDate
        If IsDate(vDeuxDate) Then
            vDate = CDate(vDeuxDate)
        Else
            vDate = vdDate2
        End If

        FrmSaisieDate.DateTimePicker2.Value = vDate
        FrmSaisieDate.ShowDialog()
        If RetourValide = True Then
            vdDate1 = FrmSaisieDate.DateTimePicker1.Value
            vdDate2 = FrmSaisieDate.DateTimePicker2.Value
            LirePlage = True
        Else : LirePlage = False
        End If
        FrmSaisieDate.Close()
        FrmSaisieDate.Dispose()
    End Function
End Class
