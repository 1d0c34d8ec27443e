Imports WelbeDor.My
Imports ZedGraph

''' <summary>
''' The test bench live plots against the device stand-in: the program starts through Form1 (the
''' main window connects), Optionen › Prüfstand opens FTB, and each test runs the forms' own timer
''' code as their timers would.
''' </summary>
Public Class FtbTests
    Implements IDisposable

    Private ReadOnly Prüfstand As FTB

    Public Sub New()
        standin_reset()
        MyProject.Forms.Form1.Show()
        Application.DoEvents()
        MyProject.Forms.LORMETRO.PrüfstandToolStripMenuItem.PerformClick()
        Prüfstand = MyProject.Forms.FTB
        ' The test calls the timer's code itself.
        Prüfstand.Timer1.Stop()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Prüfstand.Close()
        MyProject.Forms.LORMETRO.Close()
        standin_reset()
    End Sub

    ''' <summary>
    ''' The 32 Singles of block Block, as the device answers them now.
    ''' </summary>
    Private Shared Function Block_lesen(ByVal Block As Byte) As Single()
        Dim RX(256) As Byte
        MyProject.Forms.LORMETRO.LORMETRO_DLL.COM_H(Block, RX)
        Assert.Equal(CByte(&H48), RX(2))
        Return Enumerable.Range(0, 32).Select(Function(n) BitConverter.ToSingle(RX, 3 + 4 * n)).ToArray()
    End Function

    Private Shared Function Y_Werte(ByVal Kurve As CurveItem) As Double()
        Return Enumerable.Range(0, Kurve.Points.Count).Select(Function(i) Kurve.Points(i).Y).ToArray()
    End Function

    ''' <summary>
    ''' Point i of a curve is Single i Mod 32 of block Erster + i \ 32, within what the device's
    ''' values move between the form's read and this one (read in the same order, one form read
    ''' later: under 2 at 70 ms; one block further on curve A is 6.3 away).
    ''' </summary>
    Private Shared Sub Passt_zu_Blöcken(ByVal Kurve As CurveItem, ByVal Erster As Byte, ByVal Blöcke As Integer)
        Assert.Equal(Blöcke * 32, Kurve.Points.Count)
        For b = 0 To Blöcke - 1
            Dim Werte = Block_lesen(CByte(Erster + b))
            For n = 0 To 31
                Dim i = b * 32 + n
                Assert.Equal(CDbl(i), Kurve.Points(i).X)
                Assert.InRange(Kurve.Points(i).Y, Werte(n) - 5.0, Werte(n) + 5.0)
            Next
        Next
    End Sub

    <Fact>
    Public Sub Pruefstand_plots_three_curves_of_512_points_from_blocks_0_to_47_that_move()
        Prüfstand.Timer1_prog()
        Dim Kurven = Prüfstand.zg1.GraphPane.CurveList
        Assert.Equal({"A", "B", "C"}, Kurven.Select(Function(k) k.Label.Text).ToArray())
        Passt_zu_Blöcken(Kurven(0), 0, 16)
        Passt_zu_Blöcken(Kurven(1), 16, 16)
        Passt_zu_Blöcken(Kurven(2), 32, 16)
        Dim Erst = Y_Werte(Kurven(1))
        Threading.Thread.Sleep(300)
        Prüfstand.Timer1_prog()
        Assert.NotEqual(Erst, Y_Werte(Kurven(1)))
    End Sub

    <Fact>
    Public Sub Button3_opens_FTB_D3_which_plots_64_points_from_blocks_52_and_53()
        Prüfstand.Button3.PerformClick()
        Dim D3 = MyProject.Forms.FTB_D3
        Assert.True(D3.Visible)
        D3.Timer1.Stop()
        D3.Timer1_prog()
        Dim Kurve = D3.zg1.GraphPane.CurveList.Single()
        Assert.Equal("D3", Kurve.Label.Text)
        Passt_zu_Blöcken(Kurve, 52, 2)
        Dim Erst = Y_Werte(Kurve)
        Threading.Thread.Sleep(300)
        D3.Timer1_prog()
        Assert.NotEqual(Erst, Y_Werte(Kurve))
    End Sub

    ''' <summary>
    ''' The stand-in always gives 512 in its header. When the device stops answering, the header
    ''' reply holds no count (0): the form asks no block after it and keeps the curves it had.
    ''' </summary>
    <Fact>
    Public Sub A_header_count_other_than_512_skips_the_read()
        Prüfstand.Timer1_prog()
        Dim Kurven = Prüfstand.zg1.GraphPane.CurveList
        Dim Vorher = Kurven.Select(Function(k) Y_Werte(k)).ToArray()
        standin_set_present(0)
        Using boxes As New MsgBoxes(DialogResult.Cancel)
            Prüfstand.Timer1_prog()
            ' One failed request (the header), not 49.
            Assert.Single(boxes.Texts)
        End Using
        For k = 0 To 2
            Assert.Equal(Vorher(k), Y_Werte(Kurven(k)))
        Next
    End Sub

End Class
