<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LORMETRO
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

    Friend WithEvents Label1 As Label
    Friend WithEvents Timer2 As Timer
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents StatusfensterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TracespeicherToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ParameterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OptionenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SignalkurveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SpeichernAlsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LöschenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ÖffnenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveFileDialog As SaveFileDialog
    Friend WithEvents OpenFileDialog As OpenFileDialog
    Friend WithEvents EditierenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LiveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ArbeitspunktLiveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UIZeigerLiveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BedienpultToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LiveTraceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrüfstandToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NeuToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExtrasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents ÜberToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OptionenFreischaltenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SpracheToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer3 As Timer
    Friend WithEvents DeutschToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FirmwareAktualisierenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ServoeingangOffsetToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CanNodeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BetaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Button1 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents PotiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MUXToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OnlineManualToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UserManualToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MSLR60100ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MSLR60240ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CalibrateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OperatingPointLiveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UIVectorsLiveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ControlPanelToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TorqueProfileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FieldweakeningToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EtaPlotsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExpertToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CSLSiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SLSiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ArbeitsverzeichnisToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog As FolderBrowserDialog
    Friend WithEvents ImageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CalibrateToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents MSLQ1216ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MSLR60150ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MSLR6035ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MSLR6055ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MSLR60320ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents SLRi170130ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SLRi220100ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents MSLQ2436ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents MSLR2855ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SLRi2855ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SLRi6055ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SLRi60100ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SLRi60150ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SLRi60240ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SLRi60320ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents ResetScreenPositionenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MSLR28100ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MSLR28150ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MTPAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MTPAToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents Label5 As Label
    Friend WithEvents MSLQ4825ToolStripMenuItem As ToolStripMenuItem
End Class
