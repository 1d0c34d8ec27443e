' Declares the fields of a Windows Forms dialog: four buttons, a tab control, three tab pages,
' numeric up-down inputs, labels and two checkboxes, along with private working state. The
' controls are declared Friend WithEvents, so handlers can attach through Handles clauses, and
' assigning a new control to a field moves those handlers to it. The private state groups Single
' arrays with Integer counters, Decimal values, Byte values, a Stopwatch and a Stream. Each of
' these starts at its type default until code assigns it.
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Partial Class Parameter_SLR
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls directly, not only
    ''' this form.
    ''' </summary>
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents IO_TP As TabPage
    Friend WithEvents Limits_TP As TabPage
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, the same type as the _Org and _value_alt fields below, so
    ''' values can be copied between them without conversion.
    ''' </summary>
    Friend WithEvents NumericUpDown18 As NumericUpDown
    Friend WithEvents NumericUpDown17 As NumericUpDown
    Friend WithEvents NumericUpDown16 As NumericUpDown
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents NumericUpDown22 As NumericUpDown
    Friend WithEvents Label21 As Label
    Friend WithEvents NumericUpDown23 As NumericUpDown
    Friend WithEvents Label22 As Label
    Friend WithEvents NumericUpDown24 As NumericUpDown
    Friend WithEvents Label23 As Label
    Friend WithEvents NumericUpDown25 As NumericUpDown
    Friend WithEvents Label24 As Label
    Friend WithEvents NumericUpDown27 As NumericUpDown
    Friend WithEvents Label26 As Label
    Friend WithEvents NumericUpDown26 As NumericUpDown
    Friend WithEvents Label25 As Label
    Friend WithEvents NumericUpDown21 As NumericUpDown
    Friend WithEvents Label20 As Label
    Friend WithEvents NumericUpDown20 As NumericUpDown
    Friend WithEvents Label19 As Label
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents Label27 As Label
    Friend WithEvents NumericUpDown30 As NumericUpDown
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents NumericUpDown31 As NumericUpDown
    Friend WithEvents NumericUpDown32 As NumericUpDown
    Friend WithEvents NumericUpDown33 As NumericUpDown
    Friend WithEvents Label30 As Label
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents NumericUpDown36 As NumericUpDown
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents NumericUpDown37 As NumericUpDown
    Friend WithEvents User_Parameter_TP As TabPage
    Friend WithEvents Label35 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents NumericUpDown34 As NumericUpDown
    Friend WithEvents NumericUpDown28 As NumericUpDown
    Friend WithEvents NumericUpDown29 As NumericUpDown
    Friend WithEvents Label36 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label51 As Label

    ''' <summary>
    ''' A Dim at class level declares a Private field, so SW is Nothing until a Stopwatch is
    ''' assigned to it.
    ''' </summary>
    Dim SW As Stopwatch
    Dim TXBuffer_Dummy As Byte
    Dim IO_Out_org As Byte
    Dim IO_Out As Byte
    Dim measure As Byte
    ''' <summary>
    ''' RArray, LqArray and keArray each pair with an Integer counter (RCount, LqCount, keCount).
    ''' The arrays are Nothing until ReDim or assignment, so indexing them earlier throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim RArray() As Single
    Dim RCount As Integer
    Dim LqArray() As Single
    Dim LqCount As Integer
    Dim LdArray() As Single
    Dim keArray() As Single
    Dim keCount As Integer
    ''' <summary>
    ''' These Decimal fields each start at 0.
    ''' </summary>
    Dim R_Org As Decimal
    Dim Lq_Org As Decimal
    Dim Ld_Org As Decimal
    Dim ke_Org As Decimal
    Dim Inertia_Org As Decimal
    Dim SLC As Stream                                       'Output stream.
    ''' <summary>
    ''' These off/on Byte pairs are each 0 until assigned.
    ''' </summary>
    Dim Precharge_control_off As Byte
    Dim Precharge_control_on As Byte
    Dim MainSwitch_control_off As Byte
    Dim MainSwitch_control_on As Byte
    ''' <summary>
    ''' There is one Decimal per NumericUpDown numbered 39 through 44, and each starts at 0.
    ''' </summary>
    Dim NumericUpDown39_value_alt As Decimal
    Dim NumericUpDown40_value_alt As Decimal
    Dim NumericUpDown41_value_alt As Decimal
    Dim NumericUpDown42_value_alt As Decimal
    Dim NumericUpDown43_value_alt As Decimal
    Dim NumericUpDown44_value_alt As Decimal
End Class
