' Builds the Sunday (PAZAR) schedule panel at runtime, keeps the clock, date and day-name labels
' current, switches between the seven day panels and uploads every day's schedule over a serial
' port. Each day button saves the six other days through their KAYDET routines, then highlights
' itself, enables only its own count selector and shows only its own group box. The send button
' copies each day's boxes into arrays, stops when HATA is 1, saves all days, picks a port with
' COMPORT_AYARLA, sends a burst of ACK lines and, if bytes come back, streams each day with the
' KAYITLARI_YOLLA routines. The form-level fields spacing, k, labelX, textBoxX and yPosition act
' as layout cursors, and the row arrays are indexed from 1 to 24.
Imports System.Threading
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole Sunday panel: a 620 by 290 group box, three column headers for opening and
    ''' three for closing, then three columns of eight rows. Each row holds a number label, an
    ''' opening-time box and a closing-time box. The layout cursors are reset at the start, so
    ''' whatever values earlier code left in them have no effect here.
    ''' </summary>
    Private Sub PAZAR_DIZ()

        'ONCE GROUPBOX
        Dim NewGroupBox As New GroupBox
        NewGroupBox.Text = "PAZAR"
        NewGroupBox.Location = New Point(8, 20)
        NewGroupBox.Size = New Size(620, 290)
        ' The field is set before any child is created because every later control is added
        ' through PAZAR_GROUPBOX, not through the local variable.
        PAZAR_GROUPBOX = NewGroupBox
        Controls.Add(NewGroupBox)


        ' ILK TEXT ACILIS TEXT  
        '' 1.PART
        '' 3 Adet ACILIS BASLAGI LABEL YAP

        Dim lblACILIS As Label
        Dim i As Integer = 0
        Dim X_Baslik As Integer = 45
        Dim Y_Baslik As Integer = 20
        ' Layout cursors: spacing is the base row step, k is the first row number of the current
        ' column, labelX and textBoxX are the column's x positions, and yPosition is the current
        ' row's y.
        spacing = 25
        k = 1
        labelX = 10
        textBoxX = 30
        yPosition = 30

        ' Three AÇILIŞ headers, one over each column, all at y 20.
        For i = 1 To 3
            lblACILIS = New Label()
            lblACILIS.Text = "AÇILIŞ"
            lblACILIS.Name = "PZ_SAAT" & i.ToString
            lblACILIS.Location = New Point(X_Baslik, Y_Baslik)

            lblACILIS.AutoSize = True
            lblACILIS.ForeColor = Color.Black
            PAZAR_AC_SAAT_LBL(i) = lblACILIS
            PAZAR_GROUPBOX.Controls.Add(lblACILIS)
            ' X_Baslik is an Integer, so each sum is rounded: 45 + 206.67 gives 252, then 458.67
            ' gives 459.
            X_Baslik += 206.66666666666666

        Next


        'Second Part KAPANIS TEXT LABEL


        X_Baslik = 130
        ' KAPANIŞ headers start at 130 and step by 203.33 with Integer rounding, so they land at
        ' 130, 333 and 536, each sitting over a closing-time box.
        For i = 1 To 3
            Dim lblKAPANIS As Label
            lblKAPANIS = New Label()
            lblKAPANIS.Text = "KAPANIŞ"
            lblKAPANIS.Name = "PZ_ANONS" & i.ToString
            lblKAPANIS.Location = New Point(X_Baslik, Y_Baslik)
            lblKAPANIS.AutoSize = True
            lblKAPANIS.ForeColor = Color.Black
            PAZAR_KAP_SAAT_LBL(i) = lblKAPANIS
            PAZAR_GROUPBOX.Controls.Add(lblKAPANIS)
            X_Baslik += 203.33333333333334
        Next

        '' SIRA LABEL VE ONUN YANI SIRA SIRA DIZI DEGISKENINE ATILAN MASKEDTEXTBOX YAPISINI
        '' KOPYALIYORUM

        Dim SUTUN As Integer
        ' Three columns of eight rows make the 24 rows that the upload routines loop over. Column
        ' 1 holds rows 1 to 8, column 2 rows 9 to 16 and column 3 rows 17 to 24.
        For SUTUN = 1 To 3

            Dim order As Integer
            ' order is the global row number, so it can index the 24-slot arrays directly.
            For order = k To k + 7
                Dim lbl As Label
                lbl = New Label()
                ' Pads single digits so every label is two characters wide: row 7 shows 07 and row
                ' 12 shows 12.
                If order < 10 Then
                    lbl.Text = "0" & order.ToString
                Else
                    lbl.Text = order.ToString
                End If
                lbl.Name = "PAZARLABEL" & order.ToString
                ' Both branches set the same point, so a label's position does not depend on
                ' whether its number has one digit or two.
                If order < 10 Then
                    lbl.Location = New Point(labelX - 2, yPosition + 20)
                End If
                If order >= 10 Then
                    lbl.Location = New Point(labelX - 2, yPosition + 20)
                End If


                ' AutoSize lets the label take the width of its two-digit text.
                lbl.AutoSize = True
                lbl.ForeColor = Color.Brown
                PAZAR_SIRA_LBL(order) = lbl
                PAZAR_GROUPBOX.Controls.Add(lbl)


                '''' MASKEDTEXTBOX BUTONLARI


                Dim AC_SAAT As New MaskedTextBox
                ' The mask 00:00:00 accepts only digits in each slot, in hours, minutes and
                ' seconds groups.
                AC_SAAT.Name = "AC_SAAT" & order.ToString
                AC_SAAT.Mask = "00:00:00"
                AC_SAAT.Location = New Point(textBoxX, yPosition + 12)
                AC_SAAT.Font = New Font("Microsoft Sans Serif", 13, FontStyle.Bold)
                AC_SAAT.BackColor = Color.Wheat
                AC_SAAT.ForeColor = Color.Navy
                AC_SAAT.TextAlign = HorizontalAlignment.Center
                AC_SAAT.Width = 82
                AC_SAAT.Height = 23
                ' Row boxes are kept by row number, so the box for row n is PAZAR_AC_SAAT_MTB(n),
                ' and slot 0 is never filled here.
                PAZAR_AC_SAAT_MTB(order) = AC_SAAT
                PAZAR_GROUPBOX.Controls.Add(AC_SAAT)

                Dim KAP_SAAT As New MaskedTextBox
                KAP_SAAT.Name = "PAZARSAAT" & order.ToString

                KAP_SAAT.Mask = "00:00:00"
                ' The closing box sits 90 px to the right of the opening box, which is 82 px wide,
                ' so an 8 px gap separates them.
                KAP_SAAT.Location = New Point(textBoxX + 90, yPosition + 12)
                KAP_SAAT.Font = New Font("Microsoft Sans Serif", 13, FontStyle.Bold)
                KAP_SAAT.BackColor = Color.Violet
                KAP_SAAT.ForeColor = Color.Black
                KAP_SAAT.TextAlign = HorizontalAlignment.Center
                KAP_SAAT.Width = 82
                KAP_SAAT.Height = 23
                ' Closing boxes go into their own array under the same row number as the matching
                ' opening box.
                PAZAR_KAP_SAAT_MTB(order) = KAP_SAAT
                PAZAR_GROUPBOX.Controls.Add(KAP_SAAT)
                ' Rows advance by 29 px. In one column the boxes sit at y 42, 71 and so on up to
                ' 245, and the labels 8 px lower, which keeps all eight rows inside the 290 px
                ' group box.
                yPosition = yPosition + (spacing + 4)

            Next

            ' Columns are 205 px apart: labels at x 8, 213 and 418, boxes at x 30, 235 and 440.
            labelX = labelX + 205
            textBoxX = textBoxX + 205
            ' yPosition goes back to the top so the next column starts level with the first.
            yPosition = 30


            ' k moves to 1, 9 and then 17, the first row number of each column.
            k += 8

        Next

    End Sub

    ''' <summary>
    ''' On every tick, refreshes the time, the date and the Turkish day name.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The DayOfWeek enum converts to 0 for Sunday up to 6 for Saturday, and those values drive
        ' the cases below.
        Dim Gunum As Integer = Now.DayOfWeek
        ' TimeOfDay is the Visual Basic current time, turned into text by implicit conversion.
        SAAT_TEXT.Text = TimeOfDay
        ' The custom format uses colons between day, month and year instead of the usual
        ' separators.
        TARIH_TEXT.Text = System.DateTime.Now.ToString("dd:MM:yyyy")
        Select Case Gunum

            Case 0
                GUN_TEXT.Text = "Pazar"

            Case 1
                GUN_TEXT.Text = "Pazartesi"

            Case 2
                GUN_TEXT.Text = "Salı"

            Case 3
                GUN_TEXT.Text = "Çarşamba"

            Case 4
                GUN_TEXT.Text = "Perşembe"

            Case 5
                GUN_TEXT.Text = "Cuma"

            Case 6
                GUN_TEXT.Text = "Cumartesi"

            Case Else

        End Select

        ' 0 Pazar   1 pazartesi   2 Salı   3 Çarşamba   4 Perşembe   5 Cuma   6 Cumartesi
    End Sub

    ''' <summary>
    ''' Refills the COMPORT combo box with the serial port names the system reports and selects one
    ''' of them, counting the ports as they are added.
    ''' </summary>
    Private Sub COMPORT_AYARLA()

            COMPORT.Items.Clear()
            Dim PORTNAME As String
            Dim PORTSAYISI As Integer = 0
            ' The text is cleared first, so no earlier selection survives when the list comes back
            ' empty.
            COMPORT.Text = ""

            ' An exception while listing ports is swallowed. Only the ports added before the
            ' failure are counted and offered.
            Try
                '  Get a list of serial port names and place in combobox
                For Each PORTNAME In System.IO.Ports.SerialPort.GetPortNames
                    PORTSAYISI += 1

                    COMPORT.Items.Add(PORTNAME)

                Next

            Catch ex As Exception
            End Try

            ' With one port or more, the last one listed is picked. With none, the text stays empty
            ' and the upload stops with the port error.
            If PORTSAYISI = 1 Then

                COMPORT.SelectedIndex = 0
            End If
            If PORTSAYISI = 2 Then

                COMPORT.SelectedIndex = 1
            End If
            If PORTSAYISI = 3 Then

                COMPORT.SelectedIndex = 2
            End If
            If PORTSAYISI = 4 Then

                COMPORT.SelectedIndex = 3
            End If
            If PORTSAYISI >= 5 Then

                ' With five or more ports, the index is the count minus one. For example, six
                ' ports select index 5.
                COMPORT.SelectedIndex = PORTSAYISI - 1
            End If

    End Sub

    ''' <summary>
    ''' Saves the six other days before the panel switches, so edits made on those days are stored.
    ''' The clicked day's own save is not called here.
    ''' </summary>
    Private Sub PAZARTESI_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PAZARTESI_BT.Click
        SALI_KAYDET()
        CARSAMBA_KAYDET()
        PERSEMBE_KAYDET()
        CUMA_KAYDET()
        CUMARTESI_KAYDET()
        PAZAR_KAYDET()
        ' OrangeRed marks the active day and green marks all the others.
        PAZARTESI_BT.BackColor = Color.OrangeRed
        SALI_BT.BackColor = Color.Green
        CARSAMBA_BT.BackColor = Color.Green
        PERSEMBE_BT.BackColor = Color.Green
        CUMA_BT.BackColor = Color.Green
        CUMARTESI_BT.BackColor = Color.Green
        PAZAR_BT.BackColor = Color.Green
        ' Integer 1 and 0 convert to True and False, so only the active day's count selector is
        ' enabled.
        PAZARTESI_AC_KAPA_ADET.Enabled = 1
        SALI_AC_KAPA_ADET.Enabled = 0
        CARSAMBA_AC_KAPA_ADET.Enabled = 0
        PERSEMBE_AC_KAPA_ADET.Enabled = 0
        CUMA_AC_KAPA_ADET.Enabled = 0
        CUMARTESI_AC_KAPA_ADET.Enabled = 0
        PAZAR_AC_KAPA_ADET.Enabled = 0
        ' Integer-to-Boolean conversion here too, so exactly one day group box is left visible.
        PAZARTESI_GROUPBOX.Visible = 1
        SALI_GROUPBOX.Visible = 0
        CARSAMBA_GROUPBOX.Visible = 0
        PERSEMBE_GROUPBOX.Visible = 0
        CUMA_GROUPBOX.Visible = 0
        CUMARTESI_GROUPBOX.Visible = 0
        PAZAR_GROUPBOX.Visible = 0
    End Sub

    ''' <summary>
    ''' Same steps as the Monday handler, with Tuesday (SALI) as the active day.
    ''' </summary>
    Private Sub SALI_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SALI_BT.Click
        PAZARTESI_KAYDET()
        CARSAMBA_KAYDET()
        PERSEMBE_KAYDET()
        CUMA_KAYDET()
        CUMARTESI_KAYDET()
        PAZAR_KAYDET()
        PAZARTESI_BT.BackColor = Color.Green
        SALI_BT.BackColor = Color.OrangeRed
        CARSAMBA_BT.BackColor = Color.Green
        PERSEMBE_BT.BackColor = Color.Green
        CUMA_BT.BackColor = Color.Green
        CUMARTESI_BT.BackColor = Color.Green
        PAZAR_BT.BackColor = Color.Green
        PAZARTESI_AC_KAPA_ADET.Enabled = 0
        SALI_AC_KAPA_ADET.Enabled = 1
        CARSAMBA_AC_KAPA_ADET.Enabled = 0
        PERSEMBE_AC_KAPA_ADET.Enabled = 0
        CUMA_AC_KAPA_ADET.Enabled = 0
        CUMARTESI_AC_KAPA_ADET.Enabled = 0
        PAZAR_AC_KAPA_ADET.Enabled = 0
        PAZARTESI_GROUPBOX.Visible = 0
        SALI_GROUPBOX.Visible = 1
        CARSAMBA_GROUPBOX.Visible = 0
        PERSEMBE_GROUPBOX.Visible = 0
        CUMA_GROUPBOX.Visible = 0
        CUMARTESI_GROUPBOX.Visible = 0
        PAZAR_GROUPBOX.Visible = 0
    End Sub

    ''' <summary>
    ''' Same steps as the Monday handler, with Wednesday (CARSAMBA) as the active day.
    ''' </summary>
    Private Sub CARSAMBA_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CARSAMBA_BT.Click
        PAZARTESI_KAYDET()
        SALI_KAYDET()
        PERSEMBE_KAYDET()
        CUMA_KAYDET()
        CUMARTESI_KAYDET()
        PAZAR_KAYDET()
        PAZARTESI_BT.BackColor = Color.Green
        SALI_BT.BackColor = Color.Green
        CARSAMBA_BT.BackColor = Color.OrangeRed
        PERSEMBE_BT.BackColor = Color.Green
        CUMA_BT.BackColor = Color.Green
        CUMARTESI_BT.BackColor = Color.Green
        PAZAR_BT.BackColor = Color.Green
        PAZARTESI_AC_KAPA_ADET.Enabled = 0
        SALI_AC_KAPA_ADET.Enabled = 0
        CARSAMBA_AC_KAPA_ADET.Enabled = 1
        PERSEMBE_AC_KAPA_ADET.Enabled = 0
        CUMA_AC_KAPA_ADET.Enabled = 0
        CUMARTESI_AC_KAPA_ADET.Enabled = 0
        PAZAR_AC_KAPA_ADET.Enabled = 0
        PAZARTESI_GROUPBOX.Visible = 0
        SALI_GROUPBOX.Visible = 0
        CARSAMBA_GROUPBOX.Visible = 1
        PERSEMBE_GROUPBOX.Visible = 0
        CUMA_GROUPBOX.Visible = 0
        CUMARTESI_GROUPBOX.Visible = 0
        PAZAR_GROUPBOX.Visible = 0

    End Sub

    ''' <summary>
    ''' Same steps as the Monday handler, with Thursday (PERSEMBE) as the active day.
    ''' </summary>
    Private Sub PERSEMBE_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PERSEMBE_BT.Click
        PAZARTESI_KAYDET()
        SALI_KAYDET()
        CARSAMBA_KAYDET()
        CUMA_KAYDET()
        CUMARTESI_KAYDET()
        PAZAR_KAYDET()
        PAZARTESI_BT.BackColor = Color.Green
        SALI_BT.BackColor = Color.Green
        CARSAMBA_BT.BackColor = Color.Green
        PERSEMBE_BT.BackColor = Color.OrangeRed
        CUMA_BT.BackColor = Color.Green
        CUMARTESI_BT.BackColor = Color.Green
        PAZAR_BT.BackColor = Color.Green
        PAZARTESI_AC_KAPA_ADET.Enabled = 0
        SALI_AC_KAPA_ADET.Enabled = 0
        CARSAMBA_AC_KAPA_ADET.Enabled = 0
        PERSEMBE_AC_KAPA_ADET.Enabled = 1
        CUMA_AC_KAPA_ADET.Enabled = 0
        CUMARTESI_AC_KAPA_ADET.Enabled = 0
        PAZAR_AC_KAPA_ADET.Enabled = 0
        PAZARTESI_GROUPBOX.Visible = 0
        SALI_GROUPBOX.Visible = 0
        CARSAMBA_GROUPBOX.Visible = 0
        PERSEMBE_GROUPBOX.Visible = 1
        CUMA_GROUPBOX.Visible = 0
        CUMARTESI_GROUPBOX.Visible = 0
        PAZAR_GROUPBOX.Visible = 0

    End Sub

    ''' <summary>
    ''' Same steps as the Monday handler, with Friday (CUMA) as the active day.
    ''' </summary>
    Private Sub CUMA_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CUMA_BT.Click
        PAZARTESI_KAYDET()
        SALI_KAYDET()
        CARSAMBA_KAYDET()
        PERSEMBE_KAYDET()
        CUMARTESI_KAYDET()
        PAZAR_KAYDET()
        PAZARTESI_BT.BackColor = Color.Green
        SALI_BT.BackColor = Color.Green
        CARSAMBA_BT.BackColor = Color.Green
        PERSEMBE_BT.BackColor = Color.Green
        CUMA_BT.BackColor = Color.OrangeRed
        CUMARTESI_BT.BackColor = Color.Green
        PAZAR_BT.BackColor = Color.Green
        PAZARTESI_AC_KAPA_ADET.Enabled = 0
        SALI_AC_KAPA_ADET.Enabled = 0
        CARSAMBA_AC_KAPA_ADET.Enabled = 0
        PERSEMBE_AC_KAPA_ADET.Enabled = 0
        CUMA_AC_KAPA_ADET.Enabled = 1
        CUMARTESI_AC_KAPA_ADET.Enabled = 0
        PAZAR_AC_KAPA_ADET.Enabled = 0
        PAZARTESI_GROUPBOX.Visible = 0
        SALI_GROUPBOX.Visible = 0
        CARSAMBA_GROUPBOX.Visible = 0
        PERSEMBE_GROUPBOX.Visible = 0
        CUMA_GROUPBOX.Visible = 1
        CUMARTESI_GROUPBOX.Visible = 0
        PAZAR_GROUPBOX.Visible = 0
    End Sub

    ''' <summary>
    ''' Same steps as the Monday handler, with Saturday (CUMARTESI) as the active day.
    ''' </summary>
    Private Sub CUMARTESI_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CUMARTESI_BT.Click
        PAZARTESI_KAYDET()
        SALI_KAYDET()
        CARSAMBA_KAYDET()
        PERSEMBE_KAYDET()
        CUMA_KAYDET()
        PAZAR_KAYDET()
        PAZARTESI_BT.BackColor = Color.Green
        SALI_BT.BackColor = Color.Green
        CARSAMBA_BT.BackColor = Color.Green
        PERSEMBE_BT.BackColor = Color.Green
        CUMA_BT.BackColor = Color.Green
        CUMARTESI_BT.BackColor = Color.OrangeRed
        PAZAR_BT.BackColor = Color.Green
        PAZARTESI_AC_KAPA_ADET.Enabled = 0
        SALI_AC_KAPA_ADET.Enabled = 0
        CARSAMBA_AC_KAPA_ADET.Enabled = 0
        PERSEMBE_AC_KAPA_ADET.Enabled = 0
        CUMA_AC_KAPA_ADET.Enabled = 0
        CUMARTESI_AC_KAPA_ADET.Enabled = 1
        PAZAR_AC_KAPA_ADET.Enabled = 0
        PAZARTESI_GROUPBOX.Visible = 0
        SALI_GROUPBOX.Visible = 0
        CARSAMBA_GROUPBOX.Visible = 0
        PERSEMBE_GROUPBOX.Visible = 0
        CUMA_GROUPBOX.Visible = 0
        CUMARTESI_GROUPBOX.Visible = 1
        PAZAR_GROUPBOX.Visible = 0
    End Sub

    ''' <summary>
    ''' Same steps as the Monday handler, with Sunday (PAZAR) as the active day.
    ''' </summary>
    Private Sub PAZAR_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PAZAR_BT.Click
        PAZARTESI_KAYDET()
        SALI_KAYDET()
        CARSAMBA_KAYDET()
        PERSEMBE_KAYDET()
        CUMA_KAYDET()
        CUMARTESI_KAYDET()
        PAZARTESI_BT.BackColor = Color.Green
        SALI_BT.BackColor = Color.Green
        CARSAMBA_BT.BackColor = Color.Green
        PERSEMBE_BT.BackColor = Color.Green
        CUMA_BT.BackColor = Color.Green
        CUMARTESI_BT.BackColor = Color.Green
        PAZAR_BT.BackColor = Color.OrangeRed
        PAZARTESI_AC_KAPA_ADET.Enabled = 0
        SALI_AC_KAPA_ADET.Enabled = 0
        CARSAMBA_AC_KAPA_ADET.Enabled = 0
        PERSEMBE_AC_KAPA_ADET.Enabled = 0
        CUMA_AC_KAPA_ADET.Enabled = 0
        CUMARTESI_AC_KAPA_ADET.Enabled = 0
        PAZAR_AC_KAPA_ADET.Enabled = 1
        PAZARTESI_GROUPBOX.Visible = 0
        SALI_GROUPBOX.Visible = 0
        CARSAMBA_GROUPBOX.Visible = 0
        PERSEMBE_GROUPBOX.Visible = 0
        CUMA_GROUPBOX.Visible = 0
        CUMARTESI_GROUPBOX.Visible = 0
        PAZAR_GROUPBOX.Visible = 1
    End Sub

    ''' <summary>
    ''' Runs the whole upload in order: copy the boxes into the day arrays, save, choose a port,
    ''' handshake, then send. Everything runs on the UI thread, so the form does not respond until
    ''' the sleeps and writes finish.
    ''' </summary>
    Private Sub GONDER_BUTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GONDER_BUTON.Click
        ' All seven copy routines run before HATA is checked, so one error flag covers the whole
        ' week.
        PAZARTESI_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()
        SALI_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()
        CARSAMBA_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()
        PERSEMBE_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()
        CUMA_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()
        CUMARTESI_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()
        PAZAR_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()
        ' HATA is reset to 0 before leaving, so the next click starts with a clean flag. Nothing
        ' is saved or sent on this path.
        If HATA = 1 Then
            HATA = 0
            GoTo CIKIS
        End If

        ' All seven days are saved here, unlike the day buttons, which skip the active day.
        PAZARTESI_KAYDET()
        SALI_KAYDET()
        CARSAMBA_KAYDET()
        PERSEMBE_KAYDET()
        CUMA_KAYDET()
        CUMARTESI_KAYDET()
        PAZAR_KAYDET()

        ' The port list is rebuilt on every send, so a device attached after the form opened can
        ' still be found.
        COMPORT_AYARLA()

        If COMPORT.Text = "" Then
            MsgBox("   COMPORT BULUNAMADI  " & vbNewLine & vbNewLine & "      TEKNIK DESTEK ICIN:" & vbNewLine & vbNewLine & "           0555 000 00 00", MsgBoxStyle.OkOnly, "Comport Hata")
            GoTo CIKIS
        End If

        ' 9600 baud with a 3000 ms read timeout.
        SerialPort1.PortName = COMPORT.Text
        SerialPort1.ReadTimeout = 3000
        SerialPort1.BaudRate = 9600
        ' Any error from here on, a port that cannot be opened included, is reported as no
        ' connection, and the port is closed.
        Try
            ' The 10 ms pause after opening comes before the first write.
            SerialPort1.Open()
            Thread.Sleep(10)
            YUKLENIYOR.Visible = True
            YUKLENIYOR.Text = "YUKLENİYOR"
            GONDER_BUTON.BackColor = Color.OrangeRed
            ProgressBar1.Visible = True
            ' The maximum of 270 equals the starting 30 plus eight steps of 30 (seven days and the
            ' time settings), so the bar is full exactly when the last block has been sent.
            ProgressBar1.Maximum = 270
            ProgressBar1.Value = 30

            Dim sayac As Integer
            ' 16 passes of 3 writes send 48 ACK lines, each ending in a line feed, with at least
            ' 15 ms between them, so this stage takes at least about 720 ms.
            For sayac = 0 To 15
                SerialPort1.Write("ACK" + Chr(10))
                Thread.Sleep(15)
                SerialPort1.Write("ACK" + Chr(10))
                Thread.Sleep(15)
                SerialPort1.Write("ACK" + Chr(10))
                Thread.Sleep(15)
            Next

            Dim Tampon_Okunan_Bayt As Integer

            ' The input buffer is checked only once, after the burst. The bytes are counted but
            ' never read or compared.
            Tampon_Okunan_Bayt = SerialPort1.BytesToRead

            ' The upload goes ahead only with at least 3 bytes waiting in the input buffer. With 2
            ' bytes, it counts as no device.
            If Tampon_Okunan_Bayt >= 3 Then
                ' Blocks go out in a fixed order, Monday to Sunday followed by
                ' ZAMAN_AYARLARI_YOLLA, and each block adds 30 to the bar.
                PAZARTESI_KAYITLARI_YOLLA()
                ProgressBar1.Value = ProgressBar1.Value + 30
                SALI_KAYITLARI_YOLLA()
                ProgressBar1.Value = ProgressBar1.Value + 30
                CARSAMBA_KAYITLARI_YOLLA()
                ProgressBar1.Value = ProgressBar1.Value + 30
                PERSEMBE_KAYITLARI_YOLLA()
                ProgressBar1.Value = ProgressBar1.Value + 30
                CUMA_KAYITLARI_YOLLA()
                ProgressBar1.Value = ProgressBar1.Value + 30
                CUMARTESI_KAYITLARI_YOLLA()
                ProgressBar1.Value = ProgressBar1.Value + 30
                PAZAR_KAYITLARI_YOLLA()
                ProgressBar1.Value = ProgressBar1.Value + 30
                ZAMAN_AYARLARI_YOLLA()
                ProgressBar1.Value = ProgressBar1.Value + 30
                ' The 1 s pause comes after the last block and before the success message.
                Thread.Sleep(1000)
                YUKLENIYOR.Text = "YÜKLEME BİTTİ"
                MsgBox("YUKLEME TAMAMLANDI", MsgBoxStyle.OkOnly, " YUKLEME ")
                ProgressBar1.Visible = False
                YUKLENIYOR.Visible = False
                GONDER_BUTON.BackColor = Color.DodgerBlue
                SerialPort1.Close()


            Else
                ' The bar and status label are hidden and the button colour is restored, so a
                ' failed handshake leaves the form as it was before the click.
                YUKLENIYOR.Visible = False

                MsgBox("Cihaz İle Baglantı Yok" & vbNewLine & vbNewLine & "TEKNIK DESTEK ICIN:" & vbNewLine & " 0555 000 00 00", MsgBoxStyle.OkOnly, "BAGLANTI HATA")
                GONDER_BUTON.BackColor = Color.DodgerBlue
                YUKLENIYOR.Visible = False
                ProgressBar1.Visible = False

                SerialPort1.Close()
            End If
        Catch ex As Exception
            YUKLENIYOR.Visible = False
            MsgBox("Cihaz İle Baglantı Yok" & vbNewLine & vbNewLine & "TEKNIK DESTEK ICIN:" & vbNewLine & " 0555 000 00 00", MsgBoxStyle.OkOnly, "TIME OUT")
            GONDER_BUTON.BackColor = Color.DodgerBlue
            YUKLENIYOR.Visible = False
            ProgressBar1.Visible = False

            SerialPort1.Close()
        End Try

        ' Reached after either branch or the Catch, so every path that got past the port check
        ' ends with a Close.
        SerialPort1.Close()
' Both the HATA path and the no-port path jump here, skipping the upload.
CIKIS: 'hata oldugunda cikis yapiyor

    End Sub
    ''' <summary>
    ''' Sends Monday as 24 rows of six values: opening hour, minute and second, then closing hour,
    ''' minute and second. Each value goes out as the three characters DTA followed by one character
    ''' whose code is the value, so hour 7 is sent as DTA and Chr(7). After the 200 ms lead pause,
    ''' that makes 144 frames of four characters.
    ''' </summary>
    Private Sub PAZARTESI_KAYITLARI_YOLLA()
        Dim x As Integer
        Thread.Sleep(200)
        For x = 1 To 24
            ' Chr needs a character code, so each array value must be a valid code. The values
            ' come from the arrays filled before saving, not from the boxes.
            SerialPort1.Write("DTA" & Chr(PAZARTESI_AC_SAAT(x)))
            Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(PAZARTESI_AC_DAK(x)))
            Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(PAZARTESI_AC_SN(x)))
            Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(PAZARTESI_KAP_SAAT(x)))
            Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(PAZARTESI_KAP_DAK(x)))
            Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(PAZARTESI_KAP_SN(x)))
        Next
        Thread.Sleep(1)

        ' The final frame carries the count selector's SelectedIndex, bringing the block to 145
        ' frames.
        SerialPort1.Write("DTA" & Chr(PAZARTESI_AC_KAPA_ADET.SelectedIndex))
    End Sub

    ''' <summary>
    ''' Tuesday block, built the same way as Monday's but with a 350 ms lead pause instead of 200
    ''' ms.
    ''' </summary>
    Private Sub SALI_KAYITLARI_YOLLA()
        Dim x As Integer
        Thread.Sleep(350)
        For x = 1 To 24
            SerialPort1.Write("DTA" & Chr(SALI_AC_SAAT(x)))
            Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(SALI_AC_DAK(x)))
            Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(SALI_AC_SN(x)))
            Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(SALI_KAP_SAAT(x)))
            Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(SALI_KAP_DAK(x)))
            Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(SALI_KAP_SN(x)))
        Next
        Thread.Sleep(1)

        ' The trailing count frame comes from Tuesday's own selector.
        SerialPort1.Write("DTA" & Chr(SALI_AC_KAPA_ADET.SelectedIndex))
    End Sub

    ''' <summary>
    ''' Wednesday block, in the same format and with the same 350 ms lead pause as Tuesday.
    ''' </summary>
    Private Sub CARSAMBA_KAYITLARI_YOLLA()
        Dim x As Integer
        Thread.Sleep(350)
        For x = 1 To 24
            SerialPort1.Write("DTA" & Chr(CARSAMBA_AC_SAAT(x)))
            Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(CARSAMBA_AC_DAK(x)))
            Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(CARSAMBA_AC_SN(x)))
            Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(CARSAMBA_KAP_SAAT(x)))
            Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(CARSAMBA_KAP_DAK(x)))
            Thread.Sleep(1)
            SerialPort1.Write("DTA" & Chr(CARSAMBA_KAP_SN(x)))
        Next
        Thread.Sleep(1)
        ' The last frame carries Wednesday's selector index, sent 1 ms after the 24th row.
        SerialPort1.Write("DTA" & Chr(CARSAMBA_AC_KAPA_ADET.SelectedIndex))
    End Sub


End Class
