' Esempio: porta, baud rate, file di salvataggio e righe di dati dagli argomenti
Module Esempio
    Sub Main(args As String())
        ' Fewer than three arguments makes args(0), args(1) or args(2) throw
        ' IndexOutOfRangeException before anything is printed or written.
        Porta_Seriale = args(0) : Baud_Rate = args(1) : FileSave = args(2)
        Parity = IO.Ports.Parity.None : StopBit = IO.Ports.StopBits.One : Hand_Shake = IO.Ports.Handshake.None
        ' The port is built only to echo its settings and is never opened, so no device needs to
        ' be attached.
        Using p As New IO.Ports.SerialPort(Porta_Seriale, Baud_Rate, Parity) With {.StopBits = StopBit, .Handshake = Hand_Shake, .ReadTimeout = timeout_com}
            Console.WriteLine($"{p.PortName} {p.BaudRate} {p.Parity} {p.StopBits}")
        End Using
        DataFile = New IO.StreamWriter(FileSave)
        ' Each argument after the third becomes one line, in order; with none, FileSave ends up
        ' empty.
        For Each riga In args.Skip(3) : DataFile.WriteLine(riga) : Next
        DataFile.Close()
        Console.WriteLine(IO.Path.GetFullPath(FileSave))
    End Sub
End Module
