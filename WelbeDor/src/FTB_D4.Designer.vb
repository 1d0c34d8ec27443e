<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTB_D4
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTB_D4))
        Me.zg1 = New ZedGraph.ZedGraphControl()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'zg1
        '
        Me.zg1.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.zg1.EditButtons = System.Windows.Forms.MouseButtons.Left
        resources.ApplyResources(Me.zg1, "zg1")
        Me.zg1.Name = "zg1"
        Me.zg1.PanModifierKeys = System.Windows.Forms.Keys.Shift
        Me.zg1.ScrollGrace = 0R
        Me.zg1.ScrollMaxX = 0R
        Me.zg1.ScrollMaxY = 0R
        Me.zg1.ScrollMaxY2 = 0R
        Me.zg1.ScrollMinX = 0R
        Me.zg1.ScrollMinY = 0R
        Me.zg1.ScrollMinY2 = 0R
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'FTB_D4
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.zg1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "FTB_D4"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents zg1 As ZedGraph.ZedGraphControl
    Friend WithEvents Timer1 As Timer
End Class
