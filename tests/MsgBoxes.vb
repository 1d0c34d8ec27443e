''' <summary>
''' Answers the program's message boxes during a test: while it is active, a timer on the test's
''' thread closes every open message box with the given answer and keeps its text.
''' </summary>
Public Class MsgBoxes
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly Answer As DialogResult
    Private WithEvents Ticker As New Timer With {.Interval = 50}

    Public Sub New(Optional ByVal answer As DialogResult = DialogResult.OK)
        Me.Answer = answer
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If f.GetType().Name = "MessageBoxForm" Then
                Texts.Add(String.Join(" ", f.Controls.Cast(Of System.Windows.Forms.Control)().Select(Function(c) c.Text)) & " " & MessageText(f))
                f.DialogResult = Answer
                f.Close()
            End If
        Next
    End Sub

    Private Shared Function MessageText(ByVal f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(field Is Nothing, "", CStr(field.GetValue(f)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Stop()
        Ticker.Dispose()
    End Sub
End Class
