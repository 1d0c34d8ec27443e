' Startup form that upgrades saved settings, sets German or English culture, derives WMon_Tag and
' WMon_Min from the assembly version, then opens LORMETRO and closes itself; a progress bar
' subclass draws vertically.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Globalization
Imports System.Threading

Public Class Form1
    Private WMon_Build As String
    Public WMon_Min As Integer
    Public WMon_Tag As Integer

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Runs the settings upgrade once; storing 1592 afterwards stops later starts from
        ' repeating it.
        If My.Settings.ShouldUpgrade_Version < 1592 Then
            My.Settings.Upgrade()
            My.Settings.ShouldUpgrade_Version = 1592
            My.Settings.Save()
        End If
        If My.Settings.Sprache = 0 Then
            My.Application.ChangeUICulture("de")

            My.Application.ChangeCulture("de-DE")
            Thread.CurrentThread.CurrentUICulture = New CultureInfo("de-DE")
        Else
            My.Application.ChangeUICulture("en")

            My.Application.ChangeCulture("en-US")
            Thread.CurrentThread.CurrentUICulture = New CultureInfo("en-US")
        End If
        WMon_Build = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString
        Dim i As Integer
        i = 4
        ' Index 4 suits single-digit major and minor parts, e.g. "1.0.5200.900"; Asc minus 48
        ' turns each digit into its value, giving 5200, then 87 after subtracting 5113.
        Do Until WMon_Build(i) = "."
            WMon_Tag = WMon_Tag * 10
            WMon_Tag = Asc(WMon_Build(i)) - 48 + WMon_Tag
            i = i + 1
        Loop
        WMon_Tag = WMon_Tag - 5113
        i = i + 1
        ' Reads the last version part up to the string's end: 900 in the example.
        Do Until i = WMon_Build.Length
            WMon_Min = WMon_Min * 10
            WMon_Min = Asc(WMon_Build(i)) - 48 + WMon_Min
            i = i + 1
        Loop
        ' The Double quotient is rounded into the Integer: 900 gives 30.
        WMon_Min = WMon_Min / 30
        LORMETRO.Show()
        Close()
    End Sub
End Class
Public Class VerticalProgressbar : Inherits ProgressBar

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Vertikalen Progressbar ermöglichen
            Dim param As CreateParams = MyBase.CreateParams
            ' 4 is the Win32 vertical progress bar style bit, set before the window is created.
            param.Style = param.Style Or 4
            Return param
        End Get
    End Property
End Class
