' Test dei compiti di Variabili: seriale, contatore errori, file dei dati
Public Class VariabiliTest
    <Fact> Sub SerialeConfigurataDalleVariabili()
        Porta_Seriale = "COM3" : Baud_Rate = 19200 : Parity = IO.Ports.Parity.Even
        StopBit = IO.Ports.StopBits.Two : Hand_Shake = IO.Ports.Handshake.XOnXOff : timeout_com = 500
        Using p As New IO.Ports.SerialPort(Porta_Seriale, Baud_Rate, Parity) With {.StopBits = StopBit, .Handshake = Hand_Shake, .ReadTimeout = timeout_com}
            ' The expected text depends on the enum values formatting as their member names.
            Assert.Equal("COM3 19200 Even Two XOnXOff 500", $"{p.PortName} {p.BaudRate} {p.Parity} {p.StopBits} {p.Handshake} {p.ReadTimeout}")
        End Using
    End Sub

    <Fact> Sub ErrCountOltre255()
        errCount = 255
        ' The test passes only if errCount's type cannot go above 255 under VB's default overflow
        ' checking.
        Assert.Throws(Of OverflowException)(Sub() errCount += 1)
    End Sub

    <Fact> Sub DataFileScriveInFileSave()
        ' GetTempFileName creates an empty file, which the StreamWriter then overwrites.
        FileSave = IO.Path.GetTempFileName()
        DataFile = New IO.StreamWriter(FileSave)
        DataFile.WriteLine(":00000001FF")
        ' Close flushes the buffered line, so ReadAllLines sees it.
        DataFile.Close()
        Assert.Equal({":00000001FF"}, IO.File.ReadAllLines(FileSave))
        ' If the assertion fails, this line is not reached and the temporary file stays.
        IO.File.Delete(FileSave)
    End Sub
End Class
