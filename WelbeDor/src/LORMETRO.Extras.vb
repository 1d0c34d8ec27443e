Option Strict Off

Partial Public Class LORMETRO

    ' Extras and Hilfe › Options: the small dialogs and settings.

    Private Sub ÜberToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÜberToolStripMenuItem.Click
        Info.Show()
        Info.BringToFront()
        Info.WindowState = FormWindowState.Normal 'minimiert wieder normieren
    End Sub

    Private Sub OptionenFreischaltenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionenFreischaltenToolStripMenuItem.Click
        codieren.Show()
        codieren.BringToFront()
        codieren.WindowState = FormWindowState.Normal
    End Sub

    Private Sub CalibrateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalibrateToolStripMenuItem.Click, CalibrateToolStripMenuItem1.Click
        Calibrate.Show()
        Calibrate.BringToFront()
        Calibrate.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' The language is kept in My.Settings.Sprache (0 German, 1 English); Form1 sets the culture
    ''' from it at the next start.
    ''' </summary>
    Private Sub DeutschToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeutschToolStripMenuItem.Click
        Sprache_setzen(0)
    End Sub

    Private Sub EnglishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem.Click
        Sprache_setzen(1)
    End Sub

    Private Sub Sprache_setzen(ByVal Sprache As Byte)
        My.Settings.Sprache = Sprache
        My.Settings.Save()
        LORMETRO_DLL.SpracheWählen(Sprache)
        MsgBox(My.Resources.Resource1.WelbeDorbitteneustarten, MsgBoxStyle.Information + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground)
    End Sub

    Private Sub ArbeitsverzeichnisToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArbeitsverzeichnisToolStripMenuItem.Click
        FolderBrowserDialog.SelectedPath = Arbeitsverzeichnis
        If FolderBrowserDialog.ShowDialog() = DialogResult.OK Then
            Arbeitsverzeichnis = FolderBrowserDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Every saved window position (the settings named *_position) goes back to its default, so
    ''' each window opens at its designer place again.
    ''' </summary>
    Private Sub ResetScreenPositionenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetScreenPositionenToolStripMenuItem.Click
        For Each p As System.Configuration.SettingsProperty In My.Settings.Properties
            If p.Name.EndsWith("_position", StringComparison.OrdinalIgnoreCase) Then
                My.Settings(p.Name) = System.ComponentModel.TypeDescriptor.GetConverter(p.PropertyType).ConvertFromInvariantString(CStr(p.DefaultValue))
            End If
        Next
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Asks for the servo input offset (-128 to 127) and sends it (S 02).
    ''' </summary>
    Private Sub ServoeingangOffsetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ServoeingangOffsetToolStripMenuItem.Click
        Dim Eingabe As String = InputBox(ServoeingangOffsetToolStripMenuItem.Text, "WelbeDor", CStr(C_Servooffset))
        If Eingabe = "" Then Exit Sub ' Abbrechen
        Dim Wert As Integer
        If Integer.TryParse(Eingabe, Wert) AndAlso Wert >= SByte.MinValue AndAlso Wert <= SByte.MaxValue Then
            C_Servooffset = Wert
            Dim offset As Byte = C_Servooffset And &HFF
            T1_Tick = 0
            LORMETRO_DLL.COM_Servooffset(offset)
        Else
            MsgBox(My.Resources.Resource1.Eingabeungültig, MsgBoxStyle.Critical + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground)
        End If
    End Sub

    Private Sub FirmwareAktualisierenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FirmwareAktualisierenToolStripMenuItem.Click
        OpenFileDialog.FileName = ""
        If OpenFileDialog.ShowDialog() = DialogResult.OK Then
            Firmware_aktualisieren(OpenFileDialog.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Sends the firmware file, its bytes as they stand, to the controller's bootloader: 2A starts
    ''' the bootloader, Bootloader_abfrage checks its version and the project, Boot_SLR sends the
    ''' file in blocks of 2058 bytes (bytes 5 to 2062 of each 2064-byte frame, the last block
    ''' zero-padded). Then the connection is opened again, which leaves the bootloader.
    ''' </summary>
    Public Sub Firmware_aktualisieren(ByVal Dateiname As String)
        Dim Datei() As Byte = IO.File.ReadAllBytes(Dateiname)
        Dim Txbuffer(2063) As Byte
        Dim CRC_Fehler As Byte = 0
        Dim Projekt As Byte = MStatus(Zone).Projekt

        MsgBox(My.Resources.Resource1.SinusLeistungsStellernichtausschalten, MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground)
        ' While boot_start is set no screen and no cyclic poll talks to the controller.
        boot_start = 1
        T1_Tick = 0
        LORMETRO_DLL.Boot_einleiten_LORMETRO()
        If LORMETRO_DLL.Bootloader_abfrage(Projekt, "") = 1 Then
            For Block = 0 To (Datei.Length - 1) \ 2058
                Array.Clear(Txbuffer, 0, Txbuffer.Length)
                Array.Copy(Datei, Block * 2058, Txbuffer, 5, Math.Min(2058, Datei.Length - Block * 2058))
                LORMETRO_DLL.Boot_SLR(Txbuffer, CRC_Fehler, Block = 0)
                If CRC_Fehler <> 0 Then Exit For
            Next
        Else
            CRC_Fehler = 1
        End If
        boot_start = 0
        Verbinden()
        If CRC_Fehler <> 0 Then
            MsgBox(My.Resources.Resource1.Updatenichtmöglich, MsgBoxStyle.Critical + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground)
        End If
    End Sub

End Class
