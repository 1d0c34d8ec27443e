' Plots recorded trace data in a ZedGraph control. Kurven_füllen turns the public sample arrays
' into point lists, placing sample i at X = i / cntpm. Along the way it can smooth Iq and Id and
' change the sign of the speed values, as the controls choose. Kurven_erzeugen then clears the
' pane and adds both cursor marker sets plus one curve per checked box, reading those lists. So
' the arrays, Flash_Zeilen and cntpm must be set and Kurven_füllen run first for the graph to show
' current data. Both methods read the checkboxes and radio buttons at call time, so a changed
' option takes effect only when they are called again.
Imports System.Drawing.Drawing2D
Imports ZedGraph
Imports LORMETROCom
Partial Public Class Trace_LORMETRO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Host of the single GraphPane that Kurven_erzeugen rebuilds on each call.
    ''' </summary>
    Friend WithEvents zg1 As ZedGraph.ZedGraphControl
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' Scratch reference reassigned for every curve Kurven_erzeugen styles, so after a call it
    ''' points at the last curve added, not at any particular signal.
    ''' </summary>
    Public myCurve As LineItem
    Public myPane_TR As GraphPane
    ''' <summary>
    ''' The two cursor click-point curves are kept in their own fields; after a call, the other
    ''' marker curves are reachable only through CurveList.
    ''' </summary>
    Private myCurveSollC1, myCurveSollC2 As LineItem

    ''' <summary>
    ''' Point lists rebuilt by Kurven_füllen and plotted by Kurven_erzeugen. They are cleared and
    ''' refilled, not replaced, so each must already exist before Kurven_füllen is called.
    ''' </summary>
    Private T1_list, T2_list, UZK_list, RPM_list, RPMS_list, IQ_list, IQS_list, ID_list, Signal1_list, Signal2_list, Dummy_list As PointPairList
    ''' <summary>
    ''' Cursor marker point lists are only read here: Kurven_erzeugen plots whatever they hold, on
    ''' the axes chosen by Cursor_right_checked.
    ''' </summary>
    Private Cursor_1_klick, Cursor_1x_klick, Cursor_1y_klick, Cursor_1_right, Cursor_1_down As PointPairList
    Private Cursor_2_klick, Cursor_2x_klick, Cursor_2y_klick, Cursor_2_right, Cursor_2_down As PointPairList
    ''' <summary>
    ''' Divisor that turns a sample index into the X value of every data curve. With cntpm = 1000,
    ''' sample 250 lands at X = 0.25; zero would give infinite X values.
    ''' </summary>
    Public cntpm As Double

    ''' <summary>
    ''' A value of 0 makes Kurven_erzeugen grey out and uncheck CheckBox4 (T1_OK), or hide and
    ''' uncheck CheckBox5 (T2_OK). A nonzero value does not undo that here.
    ''' </summary>
    Public T1_OK As Byte
    Public T2_OK As Byte
    ''' <summary>
    ''' Sample count: Kurven_füllen plots indices 1 to Flash_Zeilen - 1 and reads index i + 1 while
    ''' smoothing, so every source array needs at least Flash_Zeilen + 1 elements. At 1 or less, no
    ''' points are added.
    ''' </summary>
    Public Flash_Zeilen As Integer

    ''' <summary>
    ''' Mode flags that only choose which temperature curves get added and which legend labels they
    ''' carry; see the branch in Kurven_erzeugen.
    ''' </summary>
    Public T_SLR As Boolean
    Public TETP As Boolean
    Public TExtTP As Boolean
    Public _TP As Boolean
    Public TP_ As Boolean

    ''' <summary>
    ''' Raw samples; plotting never uses index 0, and the Integer arrays enter the lists as Double
    ''' values.
    ''' </summary>
    Public RPM_feld() As Integer
    Public RPMS_feld() As Integer
    Public IQ_feld() As Single
    Public UZK_feld() As Single
    Public T1_feld() As Single
    Public T2_feld() As Single
    Public IQS_feld() As Single
    Public ID_feld() As Single

    Public Signal1_feld() As Integer
    Public Signal2_feld() As Integer
    ''' <summary>
    ''' Working buffers for smoothing Iq and Id. IQ2_feld and ID2_feld must be allocated at least as
    ''' long as the sources, while the 3 arrays are only reassigned to point at other arrays.
    ''' </summary>
    Public IQ2_feld() As Single
    Public ID2_feld() As Single
    Public IQ3_feld() As Single
    Public ID3_feld() As Single

    ''' <summary>
    ''' Kurven_erzeugen does nothing unless this is exactly 1, leaving the previous curves in place.
    ''' </summary>
    Public Trace_Daten_da As Byte

    ''' <summary>
    ''' True switches Kurven_erzeugen to the branch that draws a circle on each sample.
    ''' </summary>
    Private Punkte_aktiv As Boolean
    ''' <summary>
    ''' Chooses whether the cursor marker curves share the primary Y axis (False) or Y2 (True).
    ''' </summary>
    Private Cursor_right_checked As Boolean
    ''' <summary>
    ''' Loop counter of the smoothing-pass loop in Kurven_füllen, held as a field rather than a
    ''' local.
    ''' </summary>
    Private x As Double

    ''' <summary>
    ''' Rebuilds the whole curve list on every call rather than updating curves, so toggling a
    ''' checkbox only needs another call. Curves are added as the dummy line, then cursor 1 and
    ''' cursor 2 markers, then data curves. No AxisChange or Invalidate is called here.
    ''' </summary>
    Public Sub Kurven_erzeugen()

        ' Any exception is caught and ignored, so a null list or control leaves the pane holding
        ' only the curves added before the failure, with no message.
        Try
            If (Trace_Daten_da = 1) Then
                ' Unchecking here makes every T1 check below fail, so an unavailable T1 never gets
                ' a curve even if the box had been ticked.
                If (T1_OK = 0) Then
                    CheckBox4.ForeColor = Color.DarkGray
                    CheckBox4.CheckState = CheckState.Unchecked
                End If
                ' CheckBox5 is also hidden, so it cannot be ticked again from the form.
                If (T2_OK = 0) Then
                    CheckBox5.Visible = False
                    CheckBox5.ForeColor = Color.DarkGray
                    CheckBox5.CheckState = CheckState.Unchecked
                End If
                myPane_TR = zg1.GraphPane
                myPane_TR.CurveList.Clear()
                ' Sets the static default in GraphPane.Default rather than a property of
                ' myPane_TR.
                GraphPane.Default.NearestTol = 15
                ' Transparent flat line on the primary X axis with no X2 flag. Its X values from
                ' Kurven_füllen stretch that axis, while all data curves use X2.
                myCurve = myPane_TR.AddCurve("", Dummy_list, Color.Transparent, SymbolType.None)
                myCurve.Line.Width = 2.0F
                ' In this branch the cursor curves share the primary Y axis with Iq, Udc and the
                ' temperatures.
                If (Cursor_right_checked = False) Then
                    myCurveSollC1 = myPane_TR.AddCurve("", Cursor_1_klick, Color.Red, SymbolType.Circle)
                    myCurveSollC1.Symbol.Size = 6.0F
                    myCurveSollC1.Symbol.Fill = New Fill(Color.Red)
                    myCurveSollC1.Line.Width = 1.5F
                    myCurveSollC1.IsX2Axis = True

                    myCurve = myPane_TR.AddCurve("", Cursor_1x_klick, Color.Red, SymbolType.None)
                    myCurve.Line.Width = 1.5F
                    myCurve.IsX2Axis = True
                    myCurve = myPane_TR.AddCurve("", Cursor_1y_klick, Color.Red, SymbolType.None)
                    myCurve.Line.Width = 1.5F
                    myCurve.IsX2Axis = True
                    ' The right-hand marker is the only cursor curve left on the primary X axis;
                    ' VDash is used here, HDash in the Y2 branch.
                    myCurve = myPane_TR.AddCurve("", Cursor_1_right, Color.Red, SymbolType.VDash)
                    myCurve.Symbol.Size = 10.0F
                    myCurve.Line.Width = 1.5F
                    myCurve.Symbol.Fill = New Fill(Color.Red)
                    myCurve = myPane_TR.AddCurve("", Cursor_1_down, Color.Red, SymbolType.Triangle)
                    myCurve.Symbol.Size = 10.0F
                    myCurve.Line.Width = 1.5F
                    myCurve.IsX2Axis = True
                    myCurve.Symbol.Fill = New Fill(Color.Red)


                    ' Cursor 2 repeats the cursor 1 setup, but its crosshair lines are dashed so
                    ' the two cursors can be told apart.
                    myCurveSollC2 = myPane_TR.AddCurve("", Cursor_2_klick, Color.Red, SymbolType.Circle)
                    myCurveSollC2.Symbol.Size = 6.0F
                    myCurveSollC2.Symbol.Fill = New Fill(Color.Red)
                    myCurveSollC2.Line.Width = 1.5F
                    myCurveSollC2.IsX2Axis = True

                    myCurve = myPane_TR.AddCurve("", Cursor_2x_klick, Color.Red, SymbolType.None)
                    myCurve.IsX2Axis = True
                    myCurve.Line.Style = Drawing2D.DashStyle.Dash
                    myCurve.Line.Width = 1.5F
                    myCurve = myPane_TR.AddCurve("", Cursor_2y_klick, Color.Red, SymbolType.None)
                    myCurve.IsX2Axis = True
                    myCurve.Line.Width = 1.5F
                    myCurve.Line.Style = Drawing2D.DashStyle.Dash
                    myCurve = myPane_TR.AddCurve("", Cursor_2_right, Color.Red, SymbolType.VDash)
                    myCurve.Symbol.Size = 10.0F
                    myCurve.Line.Width = 1.5F
                    myCurve.Symbol.Fill = New Fill(Color.Red)
                    myCurve = myPane_TR.AddCurve("", Cursor_2_down, Color.Red, SymbolType.Triangle)
                    myCurve.Symbol.Size = 10.0F
                    myCurve.IsX2Axis = True
                    myCurve.Line.Width = 1.5F
                    myCurve.Symbol.Fill = New Fill(Color.Red)


                Else
                    ' Same ten curves as above, each also flagged IsY2Axis so the markers share
                    ' the axis of RPM, RPMref and the two signal curves.
                    myCurveSollC1 = myPane_TR.AddCurve("", Cursor_1_klick, Color.Red, SymbolType.Circle)
                    myCurveSollC1.Symbol.Size = 6.0F
                    myCurveSollC1.IsY2Axis = True
                    myCurveSollC1.IsX2Axis = True
                    myCurveSollC1.Symbol.Fill = New Fill(Color.Red)
                    myCurveSollC1.Line.Width = 1.5F

                    myCurve = myPane_TR.AddCurve("", Cursor_1x_klick, Color.Red, SymbolType.None)
                    myCurve.IsY2Axis = True
                    myCurve.IsX2Axis = True
                    myCurve.Line.Width = 1.5F
                    myCurve = myPane_TR.AddCurve("", Cursor_1y_klick, Color.Red, SymbolType.None)
                    myCurve.IsY2Axis = True
                    myCurve.IsX2Axis = True
                    myCurve.Line.Width = 1.5F
                    myCurve = myPane_TR.AddCurve("", Cursor_1_right, Color.Red, SymbolType.HDash)
                    myCurve.IsY2Axis = True
                    myCurve.Symbol.Size = 10.0F
                    myCurve.Line.Width = 1.5F
                    myCurve.Symbol.Fill = New Fill(Color.Red)
                    myCurve = myPane_TR.AddCurve("", Cursor_1_down, Color.Red, SymbolType.Triangle)
                    myCurve.IsY2Axis = True
                    myCurve.Symbol.Size = 10.0F
                    myCurve.Line.Width = 1.5F
                    myCurve.IsX2Axis = True
                    myCurve.Symbol.Fill = New Fill(Color.Red)


                    myCurveSollC2 = myPane_TR.AddCurve("", Cursor_2_klick, Color.Red, SymbolType.Circle)
                    myCurveSollC2.Symbol.Size = 6.0F
                    myCurveSollC2.IsY2Axis = True
                    myCurveSollC2.IsX2Axis = True
                    myCurveSollC2.Symbol.Fill = New Fill(Color.Red)
                    myCurveSollC2.Line.Width = 1.5F

                    myCurve = myPane_TR.AddCurve("", Cursor_2x_klick, Color.Red, SymbolType.None)
                    myCurve.IsY2Axis = True
                    myCurve.IsX2Axis = True
                    myCurve.Line.Style = Drawing2D.DashStyle.Dash
                    myCurve.Line.Width = 1.5F
                    myCurve = myPane_TR.AddCurve("", Cursor_2y_klick, Color.Red, SymbolType.None)
                    myCurve.IsY2Axis = True

                    myCurve.IsX2Axis = True
                    myCurve.Line.Width = 1.5F
                    myCurve.Line.Style = Drawing2D.DashStyle.Dash
                    myCurve = myPane_TR.AddCurve("", Cursor_2_right, Color.Red, SymbolType.HDash)
                    myCurve.IsY2Axis = True
                    myCurve.Symbol.Size = 10.0F
                    myCurve.Line.Width = 1.5F
                    myCurve.Symbol.Fill = New Fill(Color.Red)
                    myCurve = myPane_TR.AddCurve("", Cursor_2_down, Color.Red, SymbolType.Triangle)
                    myCurve.IsY2Axis = True
                    myCurve.Symbol.Size = 10.0F
                    myCurve.Line.Width = 1.5F
                    myCurve.IsX2Axis = True
                    myCurve.Symbol.Fill = New Fill(Color.Red)

                End If

                ' Line-only branch. The Else branch adds the same signals with size-7 circle
                ' symbols but no temperature curves at all.
                If (Punkte_aktiv = False) Then
                    If (CheckBox1.CheckState = CheckState.Checked) Then
                        ' Speed goes on Y2 while current and voltage stay on Y; every curve below
                        ' uses X2.
                        myCurve = myPane_TR.AddCurve("RPM", RPM_list, Color.Green, SymbolType.None)
                        myCurve.Line.Width = 2.0F
                        myCurve.IsY2Axis = True
                        myCurve.IsX2Axis = True
                    End If

                    If (CheckBox2.CheckState = CheckState.Checked) Then
                        myCurve = myPane_TR.AddCurve("Iq", IQ_list, Color.Red, SymbolType.None)
                        myCurve.Line.Width = 2.0F
                        myCurve.IsX2Axis = True
                    End If

                    If (CheckBox3.CheckState = CheckState.Checked) Then
                        myCurve = myPane_TR.AddCurve("Udc", UZK_list, Color.Blue, SymbolType.None)
                        myCurve.Line.Width = 2.0F
                        myCurve.IsX2Axis = True
                    End If

                    ' Temperature curves and their labels depend on the flags in priority order:
                    ' T_SLR, then TETP, _TP, TExtTP, TP_. With T_SLR and TETP False but _TP True,
                    ' T1 is labelled T_P and T2 gets an empty label. With none of the flags set,
                    ' no temperature curve is added.
                    If (T_SLR = True) Then

                        If (CheckBox4.CheckState = CheckState.Checked) Then
                            myCurve = myPane_TR.AddCurve("T1 (int)", T1_list, Color.Aquamarine, SymbolType.None)
                            myCurve.Line.Width = 2.0F
                            myCurve.IsX2Axis = True
                        End If
                        ' Under T_SLR, the T2 curve needs _TP or TExtTP; with neither set, only T1
                        ' can appear.
                        If (_TP = True) Then
                            If (CheckBox5.CheckState = CheckState.Checked) Then
                                myCurve = myPane_TR.AddCurve("", T2_list, Color.Violet, SymbolType.None)
                                myCurve.Line.Width = 2.0F
                                myCurve.IsX2Axis = True
                            End If
                        Else
                            If (TExtTP = True) Then
                                If (CheckBox5.CheckState = CheckState.Checked) Then
                                    myCurve = myPane_TR.AddCurve("T2 (ext)", T2_list, Color.Violet, SymbolType.None)
                                    myCurve.Line.Width = 2.0F
                                    myCurve.IsX2Axis = True
                                End If
                            End If
                        End If
                    Else
                        If (TETP = True) Then
                            If (CheckBox4.CheckState = CheckState.Checked) Then
                                myCurve = myPane_TR.AddCurve("T_P", T1_list, Color.Aquamarine, SymbolType.None)
                                myCurve.Line.Width = 2.0F
                                myCurve.IsX2Axis = True
                            End If
                            If (CheckBox5.CheckState = CheckState.Checked) Then
                                myCurve = myPane_TR.AddCurve("T_E", T2_list, Color.Violet, SymbolType.None)
                                myCurve.Line.Width = 2.0F
                                myCurve.IsX2Axis = True
                            End If
                        Else
                            If (_TP = True) Then
                                If (CheckBox4.CheckState = CheckState.Checked) Then
                                    myCurve = myPane_TR.AddCurve("T_P", T1_list, Color.Aquamarine, SymbolType.None)
                                    myCurve.Line.Width = 2.0F
                                    myCurve.IsX2Axis = True
                                End If
                                If (CheckBox5.CheckState = CheckState.Checked) Then
                                    myCurve = myPane_TR.AddCurve("", T2_list, Color.Violet, SymbolType.None)
                                    myCurve.Line.Width = 2.0F
                                    myCurve.IsX2Axis = True
                                End If
                            Else
                                If (TExtTP = True) Then
                                    If (CheckBox4.CheckState = CheckState.Checked) Then
                                        myCurve = myPane_TR.AddCurve("T_P", T1_list, Color.Aquamarine, SymbolType.None)
                                        myCurve.Line.Width = 2.0F
                                        myCurve.IsX2Axis = True
                                    End If
                                    If (CheckBox5.CheckState = CheckState.Checked) Then
                                        myCurve = myPane_TR.AddCurve("T_Ext", T2_list, Color.Violet, SymbolType.None)
                                        myCurve.Line.Width = 2.0F
                                        myCurve.IsX2Axis = True
                                    End If
                                Else
                                    If (TP_ = True) Then
                                        If (CheckBox4.CheckState = CheckState.Checked) Then
                                            myCurve = myPane_TR.AddCurve("", T1_list, Color.Aquamarine, SymbolType.None)
                                            myCurve.Line.Width = 2.0F
                                            myCurve.IsX2Axis = True
                                        End If
                                        If (CheckBox5.CheckState = CheckState.Checked) Then
                                            myCurve = myPane_TR.AddCurve("T_P", T2_list, Color.Violet, SymbolType.None)
                                            myCurve.Line.Width = 2.0F
                                            myCurve.IsX2Axis = True
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If


                    ' One checkbox adds two reference curves: IQref on Y and RPMref on Y2.
                    If (CheckBox6.CheckState = CheckState.Checked) Then
                        myCurve = myPane_TR.AddCurve("IQref", IQS_list, Color.Orange, SymbolType.None)
                        myCurve.Line.Width = 2.0F
                        myCurve.IsX2Axis = True
                        myCurve = myPane_TR.AddCurve("RPMref", RPMS_list, Color.Lime, SymbolType.None)
                        myCurve.Line.Width = 2.0F
                        myCurve.IsY2Axis = True
                        myCurve.IsX2Axis = True
                    End If

                    If (CheckBox7.CheckState = CheckState.Checked) Then
                        myCurve = myPane_TR.AddCurve("Id", ID_list, Color.Black, SymbolType.None)
                        myCurve.Line.Width = 2.0F
                        myCurve.IsX2Axis = True
                    End If
                    ' Both signal curves share Y2 with speed, so their scale is tied to the RPM
                    ' range.
                    If (CheckBox8.CheckState = CheckState.Checked) Then
                        myCurve = myPane_TR.AddCurve("servo signal", Signal1_list, Color.Brown, SymbolType.None)
                        myCurve.Line.Width = 2.0F
                        myCurve.IsY2Axis = True
                        myCurve.IsX2Axis = True
                    End If
                    If (CheckBox9.CheckState = CheckState.Checked) Then
                        myCurve = myPane_TR.AddCurve("debug", Signal2_list, Color.Chocolate, SymbolType.None)
                        myCurve.Line.Width = 2.0F
                        myCurve.IsY2Axis = True
                        myCurve.IsX2Axis = True
                    End If
                Else
                    ' Points branch: the same curves, axes and colours as above, with circles of
                    ' size 7 on each sample.
                    If (CheckBox1.CheckState = CheckState.Checked) Then
                        myCurve = myPane_TR.AddCurve("RPM", RPM_list, Color.Green, SymbolType.Circle)
                        myCurve.Line.Width = 2.0F
                        myCurve.Symbol.Size = 7.0F
                        myCurve.IsY2Axis = True
                        myCurve.IsX2Axis = True
                    End If

                    If (CheckBox2.CheckState = CheckState.Checked) Then
                        myCurve = myPane_TR.AddCurve("Iq", IQ_list, Color.Red, SymbolType.Circle)
                        myCurve.Line.Width = 2.0F
                        myCurve.Symbol.Size = 7.0F
                        myCurve.IsX2Axis = True
                    End If

                    If (CheckBox3.CheckState = CheckState.Checked) Then
                        myCurve = myPane_TR.AddCurve("Udc", UZK_list, Color.Blue, SymbolType.Circle)
                        myCurve.Line.Width = 2.0F
                        myCurve.Symbol.Size = 7.0F
                        myCurve.IsX2Axis = True
                    End If

                    If (CheckBox6.CheckState = CheckState.Checked) Then
                        myCurve = myPane_TR.AddCurve("IQref", IQS_list, Color.Orange, SymbolType.Circle)
                        myCurve.Line.Width = 2.0F
                        myCurve.Symbol.Size = 7.0F
                        myCurve.IsX2Axis = True
                        myCurve = myPane_TR.AddCurve("RPMref", RPMS_list, Color.Lime, SymbolType.Circle)
                        myCurve.Line.Width = 2.0F
                        myCurve.Symbol.Size = 7.0F
                        myCurve.IsY2Axis = True
                        myCurve.IsX2Axis = True
                    End If

                    If (CheckBox7.CheckState = CheckState.Checked) Then
                        myCurve = myPane_TR.AddCurve("Id", ID_list, Color.Black, SymbolType.Circle)
                        myCurve.Line.Width = 2.0F
                        myCurve.Symbol.Size = 7.0F
                        myCurve.IsX2Axis = True
                    End If
                    If (CheckBox8.CheckState = CheckState.Checked) Then
                        myCurve = myPane_TR.AddCurve("servo signal", Signal1_list, Color.Brown, SymbolType.Circle)
                        myCurve.Line.Width = 2.0F
                        myCurve.Symbol.Size = 7.0F
                        myCurve.IsY2Axis = True
                        myCurve.IsX2Axis = True
                    End If
                    If (CheckBox9.CheckState = CheckState.Checked) Then
                        myCurve = myPane_TR.AddCurve("debug", Signal2_list, Color.Chocolate, SymbolType.Circle)
                        myCurve.Line.Width = 2.0F
                        myCurve.Symbol.Size = 7.0F
                        myCurve.IsY2Axis = True
                        myCurve.IsX2Axis = True
                    End If

                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Refills every point list from the arrays, reading the checkboxes, radio buttons and
    ''' NumericUpDown7 at call time. Sample 0 is never plotted.
    ''' </summary>
    Public Sub Kurven_füllen()
        ' Every list is emptied first, so repeated calls don't append duplicate points.
        Dummy_list.Clear()
        T1_list.Clear()
        T2_list.Clear()
        UZK_list.Clear()
        RPM_list.Clear()
        RPMS_list.Clear()
        IQ_list.Clear()
        IQS_list.Clear()
        ID_list.Clear()
        Signal1_list.Clear()
        Signal2_list.Clear()

        ' Array assignment copies the reference, not the elements: IQ3_feld starts as IQ_feld
        ' itself, so the first pass reads the raw samples.
        IQ3_feld = IQ_feld
        ID3_feld = ID_feld
        ' Runs NumericUpDown7.Value + 1 passes of a three-point moving average; Value 2 gives 3
        ' passes. Value 0 still runs one pass, but its result is not plotted (see below).
        For x = 1 To (NumericUpDown7.Value + 1)

            For i = 1 To Flash_Zeilen - 1
                ' Example: neighbours 3, 6, 9 average to 6. From the second pass on, IQ3_feld and
                ' IQ2_feld are the same array, so each average reads a left neighbour already
                ' updated in that pass.
                IQ2_feld(i) = (IQ3_feld(i - 1) + IQ3_feld(i) + IQ3_feld(i + 1)) / 3
                ID2_feld(i) = (ID3_feld(i - 1) + ID3_feld(i) + ID3_feld(i + 1)) / 3
            Next
            ' From here on the 3 arrays alias the 2 arrays. Elements 0 and Flash_Zeilen keep
            ' whatever IQ2_feld and ID2_feld already held, since the loop never writes them.
            IQ3_feld = IQ2_feld
            ID3_feld = ID2_feld

        Next

        ' Single pass building all lists at once; each list gets Flash_Zeilen - 1 points with
        ' identical X values.
        For i = 1 To Flash_Zeilen - 1
            T1_list.Add(i / cntpm, T1_feld(i))
            T2_list.Add(i / cntpm, T2_feld(i))
            ' CheckBox12 scales Udc down by 10, so 5400 becomes 540.
            If (CheckBox12.Checked = True) Then
                UZK_list.Add(i / cntpm, UZK_feld(i) / 10)
            Else
                UZK_list.Add(i / cntpm, UZK_feld(i))
            End If
            ' Speed sign mode: RadioButton1 keeps the value as recorded, RadioButton2 negates it
            ' and RadioButton3 takes the absolute value. For -1500 these give -1500, 1500 and
            ' 1500. If none is checked, both RPM lists stay empty.
            If (RadioButton1.Checked = True) Then
                RPM_list.Add(i / cntpm, RPM_feld(i))
                RPMS_list.Add(i / cntpm, RPMS_feld(i))
            ElseIf (RadioButton2.Checked = True) Then
                RPM_list.Add(i / cntpm, (-1 * RPM_feld(i)))
                RPMS_list.Add(i / cntpm, (-1 * RPMS_feld(i)))
            ElseIf (RadioButton3.Checked = True) Then
                If (RPM_feld(i) < 0) Then
                    RPM_list.Add(i / cntpm, (-1 * RPM_feld(i)))
                Else
                    RPM_list.Add(i / cntpm, RPM_feld(i))
                End If
                If (RPMS_feld(i) < 0) Then
                    RPMS_list.Add(i / cntpm, (-1 * RPMS_feld(i)))
                Else
                    RPMS_list.Add(i / cntpm, RPMS_feld(i))
                End If
            End If

            ' Smoothed current is used only when Value is above 0, the same count that sets the
            ' number of passes above.
            If (NumericUpDown7.Value > 0) Then
                IQ_list.Add(i / cntpm, IQ3_feld(i))
                ID_list.Add(i / cntpm, ID3_feld(i))
            Else
                IQ_list.Add(i / cntpm, IQ_feld(i))
                ID_list.Add(i / cntpm, ID_feld(i))
            End If
            ' The reference current and both signal arrays are always plotted raw, never smoothed.
            IQS_list.Add(i / cntpm, IQS_feld(i))
            Signal1_list.Add(i / cntpm, Signal1_feld(i))
            Signal2_list.Add(i / cntpm, Signal2_feld(i))
        Next
        ' The transparent dummy line sets the primary X scale. Checked gives the same i / cntpm as
        ' the data; unchecked gives i / (cntpm / 60), which is 60 times larger. For cntpm = 1000
        ' and i = 250, that is 0.25 or 15.
        If (CheckBox11.Checked = True) Then
            For i = 1 To Flash_Zeilen - 1
                Dummy_list.Add(i / cntpm, 0)
            Next
        Else
            For i = 1 To Flash_Zeilen - 1
                Dummy_list.Add(i / (cntpm / 60), 0)
            Next
        End If

    End Sub

End Class
