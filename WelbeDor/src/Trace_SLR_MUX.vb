' Windows Forms dialog class, `Trace_SLR_MUX`, whose designer half declares the controls, frees
' the designer's component container on disposal, and holds state fields. The controls are eight
' labels, seventy-two combo boxes, a check box, a numeric up-down and eight buttons. The state
' fields are a `LORMETRO.Trace_Mux` reference, an interval byte, a ring-buffer flag, a public
' 101-byte array and sixty-four per-channel default bytes. Field initializers run before the
' constructor body, so all of these values are set before `InitializeComponent` builds the
' controls. Control fields stay `Nothing` until that call, so other code must not touch them
' before construction finishes.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Trace_SLR_MUX
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base `Form` still releases its window handle and child
        ' controls even if disposing the component container throws.
        Try
            ' When `disposing` is False the call comes from the finalizer, where other managed
            ' objects may already be collected, so only the explicit Dispose path touches the
            ' container. The null check covers a form whose designer code never created the
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                ' The container holds non-visual components registered by the designer, such as
                ' timers or tooltips, which are not children of the form and so would not be
                ' released by the base class.
                components.Dispose()
            End If
        Finally
            ' This runs on both paths, so the form's own handle and controls are freed exactly
            ' once per Dispose call regardless of the branch above.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' `WithEvents` lets handlers bind to these controls with `Handles` clauses. Each field is
    ''' `Nothing` until `InitializeComponent` assigns it.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' ComboBox1 through ComboBox64 form one numbered run, matching in count the sixty-four default
    ''' bytes declared further down.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox29 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox30 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox31 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox32 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox33 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox34 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox35 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox36 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox37 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox38 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox39 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox40 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox41 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox42 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox43 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox44 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox45 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox46 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox47 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox48 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox49 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox50 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox51 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox52 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox53 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox54 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox55 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox56 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox57 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox58 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox59 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox60 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox61 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox62 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox63 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox64 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' `Label142` and `Label18` break the numbering of the other labels, so their names give no
    ''' hint of where they sit on the form.
    ''' </summary>
    Friend WithEvents Label142 As System.Windows.Forms.Label
    ''' <summary>
    ''' A single check box and a single numeric up-down sit among the combo boxes. `NumericUpDown`
    ''' holds a `Decimal` value, so code storing it into a `Byte` field must convert and stay within
    ''' 0–255.
    ''' </summary>
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' The buttons are declared out of numeric order: Button4 down to Button1 here, then Button9,
    ''' Button10 and Button8 down to Button6 later, with no Button5 declared.
    ''' </summary>
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' ComboBox65 through ComboBox72 add eight combo boxes beyond the sixty-four that have matching
    ''' default fields.
    ''' </summary>
    Friend WithEvents ComboBox65 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox66 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox67 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox68 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox69 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox70 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox71 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox72 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Label9 through Label21 skip Label18, which is declared earlier next to the numeric up-down.
    ''' </summary>
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button

    ''' <summary>
    ''' Holds a `LORMETRO.Trace_Mux` instance and is `Nothing` until some code assigns it, so any
    ''' use must handle the unassigned case.
    ''' </summary>
    Private Trace_Mux_SLR_org As LORMETRO.Trace_Mux
    ''' <summary>
    ''' Starts at 1. As a `Byte` it can only hold 0–255, and assigning a larger or negative number
    ''' throws an `OverflowException` under default checked arithmetic.
    ''' </summary>
    Private Traceintervall_org As Byte = 1
    ''' <summary>
    ''' An uninitialized `Boolean` field starts as False.
    ''' </summary>
    Private Ringbuffer_org As Boolean
    ''' <summary>
    ''' In VB the number in parentheses is the upper bound, so this array has 101 elements, indexed
    ''' 0 through 100, all starting at zero. Being `Public`, it can be read or replaced by code
    ''' outside the form.
    ''' </summary>
    Public SLFdata(100) As Byte

    ''' <summary>
    ''' Defaults 1–48 alternate in blocks of eight: 1–8 are 0, 9–16 are 1, 17–24 are 0, 25–32 are 1,
    ''' 33–40 are 0 and 41–48 are 1.
    ''' </summary>
    Private Trace_Mux_Default_1 As Byte = 0
    Private Trace_Mux_Default_2 As Byte = 0
    Private Trace_Mux_Default_3 As Byte = 0
    Private Trace_Mux_Default_4 As Byte = 0
    Private Trace_Mux_Default_5 As Byte = 0
    Private Trace_Mux_Default_6 As Byte = 0
    Private Trace_Mux_Default_7 As Byte = 0
    Private Trace_Mux_Default_8 As Byte = 0
    Private Trace_Mux_Default_9 As Byte = 1
    Private Trace_Mux_Default_10 As Byte = 1
    Private Trace_Mux_Default_11 As Byte = 1
    Private Trace_Mux_Default_12 As Byte = 1
    Private Trace_Mux_Default_13 As Byte = 1
    Private Trace_Mux_Default_14 As Byte = 1
    Private Trace_Mux_Default_15 As Byte = 1
    Private Trace_Mux_Default_16 As Byte = 1
    Private Trace_Mux_Default_17 As Byte = 0
    Private Trace_Mux_Default_18 As Byte = 0
    Private Trace_Mux_Default_19 As Byte = 0
    Private Trace_Mux_Default_20 As Byte = 0
    Private Trace_Mux_Default_21 As Byte = 0
    Private Trace_Mux_Default_22 As Byte = 0
    Private Trace_Mux_Default_23 As Byte = 0
    Private Trace_Mux_Default_24 As Byte = 0
    Private Trace_Mux_Default_25 As Byte = 1
    Private Trace_Mux_Default_26 As Byte = 1
    Private Trace_Mux_Default_27 As Byte = 1
    Private Trace_Mux_Default_28 As Byte = 1
    Private Trace_Mux_Default_29 As Byte = 1
    Private Trace_Mux_Default_30 As Byte = 1
    Private Trace_Mux_Default_31 As Byte = 1
    Private Trace_Mux_Default_32 As Byte = 1
    Private Trace_Mux_Default_33 As Byte = 0
    Private Trace_Mux_Default_34 As Byte = 0
    Private Trace_Mux_Default_35 As Byte = 0
    Private Trace_Mux_Default_36 As Byte = 0
    Private Trace_Mux_Default_37 As Byte = 0
    Private Trace_Mux_Default_38 As Byte = 0
    Private Trace_Mux_Default_39 As Byte = 0
    Private Trace_Mux_Default_40 As Byte = 0
    Private Trace_Mux_Default_41 As Byte = 1
    Private Trace_Mux_Default_42 As Byte = 1
    Private Trace_Mux_Default_43 As Byte = 1
    Private Trace_Mux_Default_44 As Byte = 1
    Private Trace_Mux_Default_45 As Byte = 1
    Private Trace_Mux_Default_46 As Byte = 1
    Private Trace_Mux_Default_47 As Byte = 1
    Private Trace_Mux_Default_48 As Byte = 1
    ''' <summary>
    ''' Defaults 49 through 57 are all 0, a run of nine rather than eight, which breaks the block
    ''' pattern above.
    ''' </summary>
    Private Trace_Mux_Default_49 As Byte = 0
    Private Trace_Mux_Default_50 As Byte = 0
    Private Trace_Mux_Default_51 As Byte = 0
    Private Trace_Mux_Default_52 As Byte = 0
    Private Trace_Mux_Default_53 As Byte = 0
    Private Trace_Mux_Default_54 As Byte = 0
    Private Trace_Mux_Default_55 As Byte = 0
    Private Trace_Mux_Default_56 As Byte = 0
    Private Trace_Mux_Default_57 As Byte = 0
    ''' <summary>
    ''' Defaults 58 through 64 leave the 0/1 pattern and take the values 1, 2, 4, 3, 5, 3, 5 in
    ''' order.
    ''' </summary>
    Private Trace_Mux_Default_58 As Byte = 1
    Private Trace_Mux_Default_59 As Byte = 2
    Private Trace_Mux_Default_60 As Byte = 4
    Private Trace_Mux_Default_61 As Byte = 3
    Private Trace_Mux_Default_62 As Byte = 5
    Private Trace_Mux_Default_63 As Byte = 3
    Private Trace_Mux_Default_64 As Byte = 5

    ''' <summary>
    ''' Builds and lays out every control declared above, so the form is usable only after this
    ''' constructor returns. Any extra setup placed here must come after the `InitializeComponent`
    ''' call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
End Class
