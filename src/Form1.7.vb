' Exchanges a weekly on/off schedule and the current clock with a device over SerialPort1, using
' "DTA" frames that carry one character per value. The read handler opens the port and sends a
' burst of ACK frames. It then requests fourteen 72-byte blocks of times plus seven count bytes,
' and fills the shared day arrays, the count combos, the masked boxes and the saved state. The
' *_KAYITLARI_YOLLA routines go the other way: they send one day's arrays and count from the same
' shared arrays, and expect SerialPort1 to be open already. SIFIRLA clears every day in the form
' and saves the result.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the PERSEMBE schedule as 145 separate frames: 24 slots times six values, then the
    ''' count. Each frame is "DTA" followed by one character whose code is the stored value. The
    ''' CUMA, CUMARTESI and PAZAR routines below follow the same layout with their own arrays.
    ''' </summary>
    Private Sub PERSEMBE_KAYITLARI_YOLLA()

        ' A 350 ms pause comes before the first frame, and only 1 ms separates the later frames.
        Threading.Thread.Sleep(350)
        For Z = 1 To 24

            ' For each slot the on time goes out as hour, minute and second, then the off time in
            ' the same order. This differs from the read, which receives a block of all on times
            ' and then a block of all off times.
            SerialPort1.Write("DTA" & Chr(PERSEMBE_AC_SAAT(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(PERSEMBE_AC_DAK(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(PERSEMBE_AC_SN(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(PERSEMBE_KAP_SAAT(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(PERSEMBE_KAP_DAK(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(PERSEMBE_KAP_SN(Z)))

        Next

        Threading.Thread.Sleep(1)
        ' The count goes out as the combo's SelectedIndex, not the item text, so index 5 is sent
        ' as the character with code 5.
        SerialPort1.Write("DTA" & Chr(PERSEMBE_AC_KAPA_ADET.SelectedIndex))
    End Sub

    ''' <summary>
    ''' Same frame layout as PERSEMBE_KAYITLARI_YOLLA, filled from the CUMA arrays and
    ''' CUMA_AC_KAPA_ADET.
    ''' </summary>
    Private Sub CUMA_KAYITLARI_YOLLA()

        Threading.Thread.Sleep(350)
        For Z = 1 To 24

            SerialPort1.Write("DTA" & Chr(CUMA_AC_SAAT(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(CUMA_AC_DAK(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(CUMA_AC_SN(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(CUMA_KAP_SAAT(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(CUMA_KAP_DAK(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(CUMA_KAP_SN(Z)))
        Next

        Threading.Thread.Sleep(1)
        SerialPort1.Write("DTA" & Chr(CUMA_AC_KAPA_ADET.SelectedIndex))
    End Sub

    ''' <summary>
    ''' Same frame layout, filled from the CUMARTESI arrays and CUMARTESI_AC_KAPA_ADET.
    ''' </summary>
    Private Sub CUMARTESI_KAYITLARI_YOLLA()
        Threading.Thread.Sleep(350)
        For Z = 1 To 24

            SerialPort1.Write("DTA" & Chr(CUMARTESI_AC_SAAT(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(CUMARTESI_AC_DAK(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(CUMARTESI_AC_SN(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(CUMARTESI_KAP_SAAT(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(CUMARTESI_KAP_DAK(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(CUMARTESI_KAP_SN(Z)))
        Next

        Threading.Thread.Sleep(1)
        SerialPort1.Write("DTA" & Chr(CUMARTESI_AC_KAPA_ADET.SelectedIndex))
    End Sub
    ''' <summary>
    ''' Same frame layout, filled from the PAZAR arrays and PAZAR_AC_KAPA_ADET.
    ''' </summary>
    Private Sub PAZAR_KAYITLARI_YOLLA()
        Threading.Thread.Sleep(350)
        For Z = 1 To 24

            SerialPort1.Write("DTA" & Chr(PAZAR_AC_SAAT(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(PAZAR_AC_DAK(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(PAZAR_AC_SN(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(PAZAR_KAP_SAAT(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(PAZAR_KAP_DAK(Z))) : Threading.Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(PAZAR_KAP_SN(Z)))
        Next

        Threading.Thread.Sleep(1)
        SerialPort1.Write("DTA" & Chr(PAZAR_AC_KAPA_ADET.SelectedIndex))
    End Sub

    ''' <summary>
    ''' Sends the PC clock as a single frame: "DTA" followed by seven one-character fields.
    ''' </summary>
    Private Sub ZAMAN_AYARLARI_YOLLA()

        Threading.Thread.Sleep(350)
        Dim YIL As Integer
        ' The clock is read once, so every field comes from the same moment.
        Dim SIMDI As Date = Now
        ' The year goes out as an offset from 2000 so that it fits in one small character code.
        YIL = SIMDI.Year - 2000

        ' Field order is hour, minute, second, day of week, month, day, year offset. DayOfWeek
        ' follows .NET numbering, so Sunday is 0 and Saturday is 6.
        SerialPort1.Write("DTA" & Chr(SIMDI.Hour) & Chr(SIMDI.Minute) & Chr(SIMDI.Second) & Chr(SIMDI.DayOfWeek) & Chr(SIMDI.Month) & Chr(SIMDI.Day) & Chr(YIL))

    End Sub

    ''' <summary>
    ''' Reads the whole schedule from the device. The form's controls change only after every block
    ''' has arrived and the PAZARTESI on times pass the range check.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKU_BUTON.Click

        COMPORT_AYARLA()

        ' COMPORT_AYARLA runs first, and an empty COMPORT text stops the read with a message
        ' before the port is configured or opened.
        If COMPORT.Text = "" Then
            MsgBox("   COMPORT BULUNAMADI  " & vbCrLf & vbCrLf & "      TEKNIK DESTEK ICIN:" & vbCrLf & vbCrLf & "           0555 000 00 00", , "Comport Hata")
            Exit Sub
        End If

        SerialPort1.PortName = COMPORT.Text()
        ' With a 2000 ms ReadTimeout, any ReadByte that waits longer throws TimeoutException. The
        ' Catch below handles it, so a silent device ends the read there.
        SerialPort1.ReadTimeout = 2000
        SerialPort1.BaudRate = 9600
        Try
            SerialPort1.Open()
            Threading.Thread.Sleep(10)
            YUKLENIYOR.Text = "OKUNUYOR"
            YUKLENIYOR.Visible = True
            ProgressBar1.Visible = True
            OKU_BUTON.BackColor = Color.OrangeRed
            ' The bar starts at 30 of 270. It gains 30 at each of the eight steps that follow, so
            ' after the count request it reads 30 + 8 × 30 = 270.
            ProgressBar1.Maximum = 270
            ProgressBar1.Value = 30

            ' The loop runs 11 times with three writes each, so 33 ACK frames go out at 10 ms
            ' intervals. A 2000 ms wait follows.
            For X = 0 To 10
                SerialPort1.Write("ACK" & Chr(15)) : Threading.Thread.Sleep(10)
                SerialPort1.Write("ACK" & Chr(15)) : Threading.Thread.Sleep(10)
                SerialPort1.Write("ACK" & Chr(15)) : Threading.Thread.Sleep(10)
            Next
            Threading.Thread.Sleep(2000)

            ' Bytes the device sent during the handshake are dropped here, so the first ReadByte
            ' gets the reply to the first request.
            SerialPort1.DiscardInBuffer()
            ProgressBar1.Value = ProgressBar1.Value + 30
            ' Each "DTA" frame with character code 10 is answered here by 72 bytes: 24 slots of
            ' hour, minute and second. The blocks come in the order PAZARTESI on, PAZARTESI off,
            ' SALI on and so on, ending with PAZAR off.
            SerialPort1.Write("DTA" & Chr(10))
            For A = 1 To 24
                PAZARTESI_AC_SAAT(A) = SerialPort1.ReadByte
                PAZARTESI_AC_DAK(A) = SerialPort1.ReadByte()
                PAZARTESI_AC_SN(A) = SerialPort1.ReadByte()
            Next
            ' A 200 ms pause separates each block from the next request.
            Threading.Thread.Sleep(200)
            SerialPort1.Write("DTA" & Chr(10))
            For A = 1 To 24
                PAZARTESI_KAP_SAAT(A) = SerialPort1.ReadByte
                PAZARTESI_KAP_DAK(A) = SerialPort1.ReadByte()
                PAZARTESI_KAP_SN(A) = SerialPort1.ReadByte()
            Next
            Threading.Thread.Sleep(200)

            ProgressBar1.Value = ProgressBar1.Value + 30
            SerialPort1.Write("DTA" & Chr(10))
            For A = 1 To 24
                SALI_AC_SAAT(A) = SerialPort1.ReadByte
                SALI_AC_DAK(A) = SerialPort1.ReadByte()
                SALI_AC_SN(A) = SerialPort1.ReadByte()
            Next
            Threading.Thread.Sleep(200)
            SerialPort1.Write("DTA" & Chr(10))
            For A = 1 To 24
                SALI_KAP_SAAT(A) = SerialPort1.ReadByte
                SALI_KAP_DAK(A) = SerialPort1.ReadByte()
                SALI_KAP_SN(A) = SerialPort1.ReadByte()
            Next

            Threading.Thread.Sleep(200)
            ProgressBar1.Value = ProgressBar1.Value + 30
            SerialPort1.Write("DTA" & Chr(10))
            For A = 1 To 24

                CARSAMBA_AC_SAAT(A) = SerialPort1.ReadByte
                CARSAMBA_AC_DAK(A) = SerialPort1.ReadByte()
                CARSAMBA_AC_SN(A) = SerialPort1.ReadByte()
            Next
            Threading.Thread.Sleep(200)
            SerialPort1.Write("DTA" & Chr(10))
            For A = 1 To 24

                CARSAMBA_KAP_SAAT(A) = SerialPort1.ReadByte
                CARSAMBA_KAP_DAK(A) = SerialPort1.ReadByte()
                CARSAMBA_KAP_SN(A) = SerialPort1.ReadByte()
            Next

            Threading.Thread.Sleep(200)

            ProgressBar1.Value = ProgressBar1.Value + 30
            SerialPort1.Write("DTA" & Chr(10))
            For A = 1 To 24
                PERSEMBE_AC_SAAT(A) = SerialPort1.ReadByte
                PERSEMBE_AC_DAK(A) = SerialPort1.ReadByte()
                PERSEMBE_AC_SN(A) = SerialPort1.ReadByte()
            Next
            Threading.Thread.Sleep(200)
            SerialPort1.Write("DTA" & Chr(10))
            For A = 1 To 24
                PERSEMBE_KAP_SAAT(A) = SerialPort1.ReadByte
                PERSEMBE_KAP_DAK(A) = SerialPort1.ReadByte()
                PERSEMBE_KAP_SN(A) = SerialPort1.ReadByte()
            Next

            Threading.Thread.Sleep(200)
            ProgressBar1.Value = ProgressBar1.Value + 30
            SerialPort1.Write("DTA" & Chr(10))
            For A = 1 To 24
                CUMA_AC_SAAT(A) = SerialPort1.ReadByte
                CUMA_AC_DAK(A) = SerialPort1.ReadByte()
                CUMA_AC_SN(A) = SerialPort1.ReadByte()
            Next
            Threading.Thread.Sleep(200)
            SerialPort1.Write("DTA" & Chr(10))
            For A = 1 To 24
                CUMA_KAP_SAAT(A) = SerialPort1.ReadByte
                CUMA_KAP_DAK(A) = SerialPort1.ReadByte()
                CUMA_KAP_SN(A) = SerialPort1.ReadByte()
            Next

            Threading.Thread.Sleep(200)
            ProgressBar1.Value = ProgressBar1.Value + 30
            SerialPort1.Write("DTA" & Chr(10))
            For A = 1 To 24
                CUMARTESI_AC_SAAT(A) = SerialPort1.ReadByte
                CUMARTESI_AC_DAK(A) = SerialPort1.ReadByte()
                CUMARTESI_AC_SN(A) = SerialPort1.ReadByte()
            Next
            Threading.Thread.Sleep(200)
            SerialPort1.Write("DTA" & Chr(10))
            For A = 1 To 24
                CUMARTESI_KAP_SAAT(A) = SerialPort1.ReadByte
                CUMARTESI_KAP_DAK(A) = SerialPort1.ReadByte()
                CUMARTESI_KAP_SN(A) = SerialPort1.ReadByte()
            Next
            Threading.Thread.Sleep(200)
            ProgressBar1.Value = ProgressBar1.Value + 30
            SerialPort1.Write("DTA" & Chr(10))
            For A = 1 To 24
                PAZAR_AC_SAAT(A) = SerialPort1.ReadByte
                PAZAR_AC_DAK(A) = SerialPort1.ReadByte()
                PAZAR_AC_SN(A) = SerialPort1.ReadByte()
            Next
            Threading.Thread.Sleep(200)
            SerialPort1.Write("DTA" & Chr(10))
            For A = 1 To 24
                PAZAR_KAP_SAAT(A) = SerialPort1.ReadByte
                PAZAR_KAP_DAK(A) = SerialPort1.ReadByte()
                PAZAR_KAP_SN(A) = SerialPort1.ReadByte()
            Next
            Threading.Thread.Sleep(200)
            ProgressBar1.Value = ProgressBar1.Value + 30
            SerialPort1.Write("DTA" & Chr(10))
            ' The last request returns seven count bytes, one per day, starting with PAZARTESI.
            For A = 1 To 7
                AC_KAPA(A) = SerialPort1.ReadByte
            Next

            ' Only the PAZARTESI on hours and minutes are checked. If any slot has an hour above
            ' 23 or a minute above 59, the device is reported empty and none of the received data
            ' reaches the form.
            For XX = 1 To 24
                If PAZARTESI_AC_SAAT(XX) > 23 Or PAZARTESI_AC_DAK(XX) > 59 Then

                    MsgBox("Cihaz Hafızası Bos", Title:="UYARI")
                    ' On that path the current box contents are copied back into the day arrays,
                    ' which overwrites the bytes just read. The port is then closed and the
                    ' handler leaves before the closing line after the Try.
                    PAZARTESI_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()
                    SALI_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()
                    CARSAMBA_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()
                    PERSEMBE_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()
                    CUMA_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()
                    CUMARTESI_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()
                    PAZAR_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()
                    ProgressBar1.Visible = False
                    YUKLENIYOR.Visible = False

                    OKU_BUTON.BackColor = Color.DodgerBlue
                    SerialPort1.Close()
                    Exit Sub

                End If
            Next

            ' Setting SelectedIndex from code raises each combo's SelectedIndexChanged, which runs
            ' that day's GIZLE. A byte larger than the combo's last index throws, and the Catch
            ' reports it with the time-out message.
            PAZARTESI_AC_KAPA_ADET.SelectedIndex = AC_KAPA(1)
            SALI_AC_KAPA_ADET.SelectedIndex = AC_KAPA(2)
            CARSAMBA_AC_KAPA_ADET.SelectedIndex = AC_KAPA(3)
            PERSEMBE_AC_KAPA_ADET.SelectedIndex = AC_KAPA(4)
            CUMA_AC_KAPA_ADET.SelectedIndex = AC_KAPA(5)
            CUMARTESI_AC_KAPA_ADET.SelectedIndex = AC_KAPA(6)
            PAZAR_AC_KAPA_ADET.SelectedIndex = AC_KAPA(7)


            ' The boxes are filled from the arrays before the GIZLE and KAYDET calls, so those
            ' calls run with the device data already shown.
            PAZARTESI_DEGISKENLERDEKI_VERILERI_MASKEDTEXTBOXA_AKTAR()
            SALI_DEGISKENLERDEKI_VERILERI_MASKEDTEXTBOXA_AKTAR()
            CARSAMBA_DEGISKENLERDEKI_VERILERI_MASKEDTEXTBOXA_AKTAR()
            PERSEMBE_DEGISKENLERDEKI_VERILERI_MASKEDTEXTBOXA_AKTAR()
            CUMA_DEGISKENLERDEKI_VERILERI_MASKEDTEXTBOXA_AKTAR()
            CUMARTESI_DEGISKENLERDEKI_VERILERI_MASKEDTEXTBOXA_AKTAR()
            PAZAR_DEGISKENLERDEKI_VERILERI_MASKEDTEXTBOXA_AKTAR()
            PAZARTESI_GIZLE()
            SALI_GIZLE()
            CARSAMBA_GIZLE()
            PERSEMBE_GIZLE()
            CUMA_GIZLE()
            CUMARTESI_GIZLE()
            PAZAR_GIZLE()

            ' Each day is saved only after a read that completed and passed the check. A timeout
            ' in the middle leaves the boxes and counts as they were, although the arrays already
            ' hold the bytes that arrived.
            PAZARTESI_KAYDET()
            SALI_KAYDET()
            CARSAMBA_KAYDET()
            PERSEMBE_KAYDET()
            CUMA_KAYDET()
            CUMARTESI_KAYDET()
            PAZAR_KAYDET()

            YUKLENIYOR.Text = "OKUMA BİTTİ"
            MsgBox("OKUMA TAMAMLANDI", , " OKUMA ")
            ProgressBar1.Visible = False
            YUKLENIYOR.Visible = False

            OKU_BUTON.BackColor = Color.DodgerBlue
            SerialPort1.Close()
        Catch ex As Exception
            ' Any error, a port that cannot be opened included, is reported the same way.
            MsgBox("Cihaz İle Baglantı Yok Zaman Asımı" & vbCrLf & vbCrLf & "TEKNIK DESTEK ICIN:" & vbCrLf & " 0555 000 00 00", , "TIME OUT")

            ' The Catch restores the button colour and hides the progress controls, matching the
            ' success path.
            OKU_BUTON.BackColor = Color.DodgerBlue
            YUKLENIYOR.Visible = False
            ProgressBar1.Visible = False
            SerialPort1.Close()

        End Try

        ' The port is closed after the Try for both the success and the Catch paths. Closing a
        ' port that is already closed does nothing.
        SerialPort1.Close()


    End Sub


    ''' <summary>
    ''' Each day's count combo calls that day's GIZLE. This happens when the user changes it and
    ''' also when the read or SIFIRLA sets SelectedIndex from code.
    ''' </summary>
    Private Sub PAZARTESI_AC_KAPA_ADET_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PAZARTESI_AC_KAPA_ADET.SelectedIndexChanged


        PAZARTESI_GIZLE()

    End Sub

    Private Sub SALI_AC_KAPA_ADET_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SALI_AC_KAPA_ADET.SelectedIndexChanged

        SALI_GIZLE()



    End Sub

    Private Sub CARSAMBA_AC_KAPA_ADET_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CARSAMBA_AC_KAPA_ADET.SelectedIndexChanged
        CARSAMBA_GIZLE()


    End Sub

    Private Sub PERSEMBE_AC_KAPA_ADET_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PERSEMBE_AC_KAPA_ADET.SelectedIndexChanged
        PERSEMBE_GIZLE()


    End Sub

    Private Sub CUMA_AC_KAPA_ADET_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CUMA_AC_KAPA_ADET.SelectedIndexChanged
        CUMA_GIZLE()

    End Sub

    Private Sub CUMARTESI_AC_KAPA_ADET_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CUMARTESI_AC_KAPA_ADET.SelectedIndexChanged
        CUMARTESI_GIZLE()

    End Sub

    Private Sub PAZAR_AC_KAPA_ADET_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PAZAR_AC_KAPA_ADET.SelectedIndexChanged
        PAZAR_GIZLE()

    End Sub

    ''' <summary>
    ''' COMPORT_AYARLA runs each time the port list opens. It is the same routine the read button
    ''' calls before checking COMPORT.Text.
    ''' </summary>
    Private Sub COMPORT_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles COMPORT.DropDown

        COMPORT_AYARLA()
    End Sub
    ''' <summary>
    ''' Resets the schedule in the form only. Nothing is sent over the serial port.
    ''' </summary>
    Private Sub SIFIRLA_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SIFIRLA_BT.Click
        SIFIRLA()
    End Sub

    ''' <summary>
    ''' Resets all seven days. Their 24 on and off boxes become "00:00:00", their count index
    ''' becomes 24, and every day is saved.
    ''' </summary>
    Private Sub SIFIRLA()

        ' All 14 box arrays are indexed from 1 to 24, matching the slot range the read and send
        ' loops use.
        For X = 1 To 24
            PAZAR_AC_SAAT_MTB(X).Text = "00:00:00"
            PAZAR_KAP_SAAT_MTB(X).Text = "00:00:00"
            PAZARTESI_AC_SAAT_MTB(X).Text = "00:00:00"
            PAZARTESI_KAP_SAAT_MTB(X).Text = "00:00:00"
            CUMARTESI_AC_SAAT_MTB(X).Text = "00:00:00"
            CUMA_KAP_SAAT_MTB(X).Text = "00:00:00"
            CUMA_AC_SAAT_MTB(X).Text = "00:00:00"
            CUMARTESI_KAP_SAAT_MTB(X).Text = "00:00:00"
            SALI_AC_SAAT_MTB(X).Text = "00:00:00"
            SALI_KAP_SAAT_MTB(X).Text = "00:00:00"
            CARSAMBA_AC_SAAT_MTB(X).Text = "00:00:00"
            CARSAMBA_KAP_SAAT_MTB(X).Text = "00:00:00"
            PERSEMBE_AC_SAAT_MTB(X).Text = "00:00:00"
            PERSEMBE_KAP_SAAT_MTB(X).Text = "00:00:00"
        Next
        ' Index 24 requires every count combo to hold at least 25 items. Each assignment also
        ' raises that day's SelectedIndexChanged and its GIZLE.
        PAZARTESI_AC_KAPA_ADET.SelectedIndex = 24
        CUMA_AC_KAPA_ADET.SelectedIndex = 24
        CUMARTESI_AC_KAPA_ADET.SelectedIndex = 24
        PAZAR_AC_KAPA_ADET.SelectedIndex = 24
        SALI_AC_KAPA_ADET.SelectedIndex = 24
        CARSAMBA_AC_KAPA_ADET.SelectedIndex = 24
        PERSEMBE_AC_KAPA_ADET.SelectedIndex = 24

        ' Saving comes after the boxes and counts change, so every day is stored in its cleared
        ' state.
        PAZARTESI_KAYDET()
        CUMA_KAYDET()
        CUMARTESI_KAYDET()
        PAZAR_KAYDET()
        SALI_KAYDET()
        CARSAMBA_KAYDET()
        PERSEMBE_KAYDET()


    End Sub

End Class
