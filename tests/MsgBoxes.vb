''' <summary>
''' Answers the program's message boxes during a test: while it is active, every open message box is
''' closed with the given answer and its text kept.
''' </summary>
Public Class MsgBoxes
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly Antworter As Dialog

    Public Sub New(Optional ByVal answer As DialogResult = DialogResult.OK)
        Antworter = New Dialog(Function(f) f.GetType().Name = "MessageBoxForm",
                               Sub(f)
                                   Texts.Add(String.Join(" ", f.Controls.Cast(Of System.Windows.Forms.Control)().Select(Function(c) c.Text)) & " " & MessageText(f))
                                   f.DialogResult = answer
                                   f.Close()
                               End Sub)
    End Sub

    Private Shared Function MessageText(ByVal f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(field Is Nothing, "", CStr(field.GetValue(f)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Antworter.Dispose()
    End Sub
End Class

''' <summary>
''' Answers one modal dialog (InputBox, FolderBrowserDialog, OpenFileDialog) that the program opens
''' during the block: a timer on the test's thread finds the open form that fits and hands it to
''' the given action.
''' </summary>
Friend Class Dialog
    Implements IDisposable

    Private ReadOnly Passt As Func(Of Form, Boolean)
    Private ReadOnly Antwort As Action(Of Form)
    Public Beantwortet As Boolean
    Private WithEvents Ticker As New Timer With {.Interval = 100}

    Public Sub New(ByVal passt As Func(Of Form, Boolean), ByVal antwort As Action(Of Form))
        Me.Passt = passt
        Me.Antwort = antwort
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            ' Answered again at each tick while it stays open (a dialog may still be setting
            ' itself up when it is first seen).
            If f.Visible AndAlso Passt(f) Then
                Beantwortet = True
                Antwort(f)
            End If
        Next
    End Sub

    Public Shared Function Alle(ByVal c As System.Windows.Forms.Control) As IEnumerable(Of System.Windows.Forms.Control)
        Dim Liste As New List(Of System.Windows.Forms.Control)
        For Each k As System.Windows.Forms.Control In c.Controls
            Liste.Add(k)
            Liste.AddRange(Alle(k))
        Next
        Return Liste
    End Function

    Public Shared Sub Klick(ByVal f As Form, ByVal ParamArray Texte() As String)
        Alle(f).OfType(Of Button)().First(Function(b) Texte.Contains(b.Text.Replace("&", ""))).PerformClick()
    End Sub

    ' A click on a control that has no PerformClick (the hidden label of Info).
    Public Shared Sub Klicken(ByVal c As System.Windows.Forms.Control)
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Stop()
        Ticker.Dispose()
    End Sub
End Class
