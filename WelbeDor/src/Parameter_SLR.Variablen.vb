' Holds the per-instance state of the Parameter_SLR form: byte buffers, change and presence flags,
' and current-plus-previous pairs for the RPM and current limits. The constructor builds the
' designer controls, and Dispose releases the designer component container before the base form is
' disposed.
Imports System.Drawing.Drawing2D
Partial Public Class Parameter_SLR
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Private Frame_new As Single = 0
    Private aFrames As Single = 0
    Private mFrames As Single = 0
    ''' <summary>
    ''' A VB upper bound of 256 gives 257 elements, indices 0 to 256.
    ''' </summary>
    Private RXBuffer(256) As Byte
    Private TXBuffer(256) As Byte
    Private RB_neu As Boolean = False
    Public Parameterfile_neu(16) As Byte
    Private Max_RPM_changed As Boolean = False
    Private Parameter_geladen As Boolean = False
    Private Flash_löschen As Byte = 0
    Public RD_Data_org(256) As Byte
    ''' <summary>
    ''' Each value and its _alt copy start equal.
    ''' </summary>
    Private Max_RPM As Integer = 10000
    Private Max_RPM_alt As Integer = 10000
    Private Amps As Integer = 2000
    Private Amps_alt As Integer = 2000
    Private File_Name(512) As Byte
    Private File_Name_Len_ohne_Erweiterung As Byte = 0
    Private SLCdata(300) As Byte
    Public PowerUp_vorhanden As Boolean = False
    Public IO_vorhanden As Boolean = False
    Private start_precharge As Boolean = False
    Private main_switch As Boolean = False
    Private Parameter_fehlerhaft As Boolean = False
    Private Init_ready As Boolean = False
    Private Parameter_File_Version As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally runs the base disposal even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
