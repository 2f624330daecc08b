''' <summary>
''' Tests the device-facing calls: LED counting and status setting, starting a program through
''' Wireless.CreateProc, playing a wave sound from a file path or from its bytes, and sending a key
''' event. Most tests check return values or side effects, such as a created file, rather than
''' hardware state.
''' </summary>
Public Class DeviceTests
    <Fact>
    Sub LedsAreCountedAndSet()
        Dim leds As New LED
        Assert.Equal(2, leds.GetLedCount())
        leds.SetLedStatus(1, LED.Status.BLINK)
        ' A negative LED index must raise OverflowException rather than being ignored.
        Assert.Throws(Of OverflowException)(Sub() leds.SetLedStatus(-1, LED.Status.ON))
    End Sub

    <Fact>
    Sub CreateProcStartsTheProgramAndFillsTheProcessInfo()
        ' A Guid in the name keeps repeated runs from finding a file left by an earlier run.
        Dim made = IO.Path.Combine(IO.Path.GetTempPath(), "sw-created-" & Guid.NewGuid().ToString())
        Dim pi As New ProcessInfo
        Assert.True(Wireless.CreateProc("/usr/bin/touch", made, pi))
        Assert.True(pi.ProcessId > 0)
        ' The started program runs on its own, so the file may appear after CreateProc returns;
        ' this polls up to 50 times at 100 ms, about five seconds.
        For i = 1 To 50
            If IO.File.Exists(made) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(IO.File.Exists(made))
        IO.File.Delete(made)
        Assert.False(Wireless.CreateProc("/no/such/program", "", New ProcessInfo))
    End Sub

    <Fact>
    Sub PlaySoundTakesAWaveFileOrItsBytesAndRefusesAMissingFile()
        Dim wav As New IO.MemoryStream
        Dim w As New IO.BinaryWriter(wav)
        ' Writes a minimal PCM wave: the RIFF size 44 is the 52-byte file less 8, followed by
        ' mono, 8000 Hz, byte rate 16000 (8000 × 2), block align 2, 16 bits, and 8 zero data
        ' bytes.
        w.Write("RIFF".ToCharArray()) : w.Write(36 + 8) : w.Write("WAVEfmt ".ToCharArray()) : w.Write(16)
        w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(16000) : w.Write(CShort(2)) : w.Write(CShort(16))
        w.Write("data".ToCharArray()) : w.Write(8) : w.Write(0L)
        Dim path = IO.Path.GetTempFileName()
        IO.File.WriteAllBytes(path, wav.ToArray())
        Assert.NotEqual(0, WCE_PlaySound(path, IntPtr.Zero, Module1.Flags.SND_FILENAME))
        Assert.NotEqual(0, WCE_PlaySoundBytes(wav.ToArray(), IntPtr.Zero, Module1.Flags.SND_MEMORY))
        IO.File.Delete(path)
        ' The same path, once deleted, must give 0.
        Assert.Equal(0, WCE_PlaySound(path, IntPtr.Zero, Module1.Flags.SND_FILENAME))
    End Sub

    <Fact>
    Sub KeyEventsAreSent()
        ' The only check is that the call returns without throwing.
        keybd_event(VK_MBUTTON, 0, KEYEVENTF_SILENT, 0)
    End Sub
End Class
