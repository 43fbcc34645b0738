' Stand-in for the weekly timer device, not part of the program and not the real device. It
' listens on the device end of the port that stubs/timer-port.sh makes (or the path given) and
' speaks the program's protocol at 9600 baud: each "ACK" + mode byte is answered with one byte;
' after an ACK with 10 it keeps the "DTA" frames it is sent (seven days of 145 bytes: 24 times on
' and off hour, minute, second, then the count) and the clock frame, and prints what it kept;
' after an ACK with 15 it answers each "DTA" request with the kept blocks, Monday on, Monday off
' ... Sunday off, and then the seven counts. Until something is sent, its memory reads 255.
Imports System.IO.Ports

Module TimerDevice

    Private ReadOnly GUNLER As String() = {"PAZARTESI", "SALI", "CARSAMBA", "PERSEMBE", "CUMA", "CUMARTESI", "PAZAR"}
    Private Const GUN_BAYT As Integer = 145

    Sub Main(ByVal args As String())
        Dim port As New SerialPort(If(args.Length > 0, args(0), "/dev/timer-device"), 9600)
        port.ReadTimeout = SerialPort.InfiniteTimeout
        port.Open()
        ' A device that was just switched on has heard nothing yet.
        port.DiscardInBuffer()
        Dim hafiza(7 * GUN_BAYT - 1) As Byte
        For i = 0 To hafiza.Length - 1
            hafiza(i) = 255
        Next
        Console.WriteLine("CIHAZ HAZIR " & port.PortName)

        Dim kip As Integer = 0
        Dim sayac As Integer = 0
        Dim etiket As String = ""
        Do
            ' Every value the program sends is below 65, so a tag is found by its last three bytes.
            etiket = Right(etiket & ChrW(port.ReadByte()), 3)
            If etiket <> "ACK" And etiket <> "DTA" Then Continue Do
            Dim deger As Integer = port.ReadByte()
            If etiket = "ACK" Then
                kip = deger
                sayac = 0
                port.Write(New Byte() {6}, 0, 1)
            ElseIf kip = 10 And sayac < hafiza.Length Then
                hafiza(sayac) = CByte(deger)
                sayac += 1
            ElseIf kip = 10 Then
                Dim saat(6) As Integer
                saat(0) = deger
                For i = 1 To 6
                    saat(i) = port.ReadByte()
                Next
                Yazdir(hafiza, saat)
            ElseIf kip = 15 Then
                Dim blok = Cevap(hafiza, sayac)
                port.Write(blok, 0, blok.Length)
                sayac += 1
            End If
            etiket = ""
        Loop
    End Sub

    ' Request 0 to 13: 24 x (hour, minute, second) of one day's on (even) or off (odd) times;
    ' request 14: the seven counts.
    Private Function Cevap(ByVal hafiza As Byte(), ByVal istek As Integer) As Byte()
        Dim blok As New List(Of Byte)
        If istek < 14 Then
            For sira = 0 To 23
                For parca = 0 To 2
                    blok.Add(hafiza((istek \ 2) * GUN_BAYT + sira * 6 + (istek Mod 2) * 3 + parca))
                Next
            Next
        Else
            For gun = 0 To 6
                blok.Add(hafiza(gun * GUN_BAYT + GUN_BAYT - 1))
            Next
        End If
        Return blok.ToArray()
    End Function

    Private Sub Yazdir(ByVal hafiza As Byte(), ByVal saat As Integer())
        For gun = 0 To 6
            Dim satir As String = GUNLER(gun) & " " & hafiza(gun * GUN_BAYT + GUN_BAYT - 1)
            For sira = 0 To 23
                Dim b = gun * GUN_BAYT + sira * 6
                satir &= String.Format(" {0:00}:{1:00}:{2:00}-{3:00}:{4:00}:{5:00}", hafiza(b), hafiza(b + 1), hafiza(b + 2), hafiza(b + 3), hafiza(b + 4), hafiza(b + 5))
            Next
            Console.WriteLine(satir)
        Next
        Console.WriteLine(String.Format("SAAT {0:00}:{1:00}:{2:00} GUN {3} TARIH {5:00}.{4:00}.{6}", saat(0), saat(1), saat(2), saat(3), saat(4), saat(5), 2000 + saat(6)))
    End Sub
End Module
