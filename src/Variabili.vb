''' <summary>
''' Module members are shared, so there is one copy for the whole program and every form sees
''' changes made by any other.
''' </summary>
Module Variabili
#Region "Variabili configurazione dispositivo"
    Public Porta_Seriale As String              'Porta seriale usata dal programmatore
    Public Baud_Rate As Integer                 'Baud rate della seriale
    Public NByte As Integer                     'Numero di byte letti in Read
    Public Parity As IO.Ports.Parity            'Parita della seriale
    Public StopBit As IO.Ports.StopBits         'Stop Bit della seriale
    Public Hand_Shake As IO.Ports.Handshake     'Hand Shake della seriale
    Public timeout_com As Integer               'Timeout delle risposte dalla seriale (millisecondi)
    ''' <summary>
    ''' As a Byte this holds only 0 to 255; adding past 255 raises an OverflowException unless
    ''' overflow checks are turned off.
    ''' </summary>
    Public errCount As Byte                     'Counter degli errori
    Public timeout_riprova As Integer                 'Timeout di interruzione del tentativo di riconnessione al dispositivo
#End Region
#Region "Variabili per scrittura file"
    Public FileOpen As String                   'File HEX da flashare
    Public Verifica As Boolean                  're-Read in verifica? (Si/No)
    Public flag_32bit As Boolean                'flag che dice se il dispositivo sia una CPU 32-bit
    Public FileSave As String                   'File dei dati letti dal dispositivo
    Public DataFile As IO.StreamWriter          'Puntatore al file aperto per scrittura
#End Region
End Module
