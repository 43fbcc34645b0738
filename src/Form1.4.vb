' Keeps several lists of 24 opening and closing times, each row shown as a pair of "00:00:00"
' masked text boxes. The time arrays are filled from the box text, with a range check that shows a
' warning and sets HATA to 1, and the arrays can also be written back into the boxes as two-digit
' fields. Load and save methods move the raw box text and the row-count selection to and from one
' text file per list under the application's startup folder. A hide method shows only as many rows
' as the count selector picks. One builder creates the PAZARTESI group box and its boxes at
' runtime and stores them in the arrays the other methods index.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the CUMA hour, minute and second arrays for rows 1 to 24 from the opening and closing
    ''' boxes, checking each row as soon as it is parsed. The first out-of-range value shows a
    ''' warning naming the row, sets HATA to 1 and returns, so the rows after it keep whatever
    ''' values they held before. HATA is only ever set here, never cleared.
    ''' </summary>
    Private Sub CUMA_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()

        For I = 1 To 24

            ' Text follows the mask's fixed "HH:MM:SS" layout, padded to eight characters, so
            ' characters 0-1, 3-4 and 6-7 are the digit pairs. Val of each digit character gives its
            ' value, e.g. "07:30:05" gives 7, 30 and 5, and a missing digit counts as 0.
            CUMA_AC_SAAT(I) = (Val(CUMA_AC_SAAT_MTB(I).Text.PadRight(8)(0)) * 10) + Val(CUMA_AC_SAAT_MTB(I).Text.PadRight(8)(1))
            CUMA_AC_DAK(I) = (Val(CUMA_AC_SAAT_MTB(I).Text.PadRight(8)(3)) * 10) + Val(CUMA_AC_SAAT_MTB(I).Text.PadRight(8)(4))
            CUMA_AC_SN(I) = (Val(CUMA_AC_SAAT_MTB(I).Text.PadRight(8)(6)) * 10) + Val(CUMA_AC_SAAT_MTB(I).Text.PadRight(8)(7))

            CUMA_KAP_SAAT(I) = (Val(CUMA_KAP_SAAT_MTB(I).Text.PadRight(8)(0)) * 10) + Val(CUMA_KAP_SAAT_MTB(I).Text.PadRight(8)(1))
            CUMA_KAP_DAK(I) = (Val(CUMA_KAP_SAAT_MTB(I).Text.PadRight(8)(3)) * 10) + Val(CUMA_KAP_SAAT_MTB(I).Text.PadRight(8)(4))
            CUMA_KAP_SN(I) = (Val(CUMA_KAP_SAAT_MTB(I).Text.PadRight(8)(6)) * 10) + Val(CUMA_KAP_SAAT_MTB(I).Text.PadRight(8)(7))

            ' Two digits can reach 99, so these bounds are what reject values such as 24:00:00 or
            ' 12:60:00. No value can be negative, because each digit contributes at least 0. The
            ' opening box is checked before the closing box of the same row.
            If (CUMA_AC_SAAT(I) > 23) Or (CUMA_AC_DAK(I) > 59) Or (CUMA_AC_SN(I) > 59) Then
                MessageBox.Show(" CUMA listesinde " & I.ToString & ". Acılıs kutudaki Veri geçersiz! (Saat: 0-23, Dakika: 0-59, Saniye: 0-59)", "Aralık Hatası", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                HATA = 1
                Exit Sub
            End If

            If (CUMA_KAP_SAAT(I) > 23) Or (CUMA_KAP_DAK(I) > 59) Or (CUMA_KAP_SN(I) > 59) Then
                MessageBox.Show(" CUMA listesinde " & I.ToString & ". Kapanış kutudaki Veri geçersiz! (Saat: 0-23, Dakika: 0-59, Saniye: 0-59)", "Aralık Hatası", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                HATA = 1
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Restores the CUMARTESI boxes and row count from the file that CUMARTESI_KAYDET writes. If
    ''' the file is absent, nothing changes. The reads must follow the save order exactly: 24
    ''' opening texts, 24 closing texts, then the count.
    ''' </summary>
    Private Sub CUMARTESI_YUKLEME()
        If Not IO.File.Exists(Application.StartupPath + "\AC_KAPA_KAYITLAR\CUMARTESI.txt") Then Exit Sub
        FileOpen(1, Application.StartupPath + "\AC_KAPA_KAYITLAR\CUMARTESI.txt", OpenMode.Input)

        For I = 1 To 24
            ' Text is a property passed to Input by reference, so VB copies the value read back
            ' into the box after the call.
            Input(1, CUMARTESI_AC_SAAT_MTB(I).Text)
        Next I

        For I = 1 To 24
            Input(1, CUMARTESI_KAP_SAAT_MTB(I).Text)
        Next I


        ' The count is read last because the save writes it after the 48 times. The value read
        ' becomes the selector's SelectedIndex directly.
        Input(1, CUMARTESI_AC_KAPA_ADET.SelectedIndex)

        FileClose(1)
    End Sub
    ''' <summary>
    ''' Writes the CUMARTESI box texts and the count selector to the file. Output mode replaces any
    ''' earlier contents. WriteLine puts each value on its own line, in the form that Input in
    ''' CUMARTESI_YUKLEME reads back. File number 1 is opened and closed within this method.
    ''' </summary>
    Private Sub CUMARTESI_KAYDET()
        FileOpen(1, Application.StartupPath + "\AC_KAPA_KAYITLAR\CUMARTESI.txt", OpenMode.Output)

        For I = 1 To 24
            WriteLine(1, CUMARTESI_AC_SAAT_MTB(I).Text)
        Next I

        For I = 1 To 24
            WriteLine(1, CUMARTESI_KAP_SAAT_MTB(I).Text)
        Next I


        WriteLine(1, CUMARTESI_AC_KAPA_ADET.SelectedIndex)

        FileClose(1)
    End Sub


    ''' <summary>
    ''' Mirrors CUMARTESI_YUKLEME for the PAZAR boxes and its file, reading in the same order that
    ''' PAZAR_KAYDET writes.
    ''' </summary>
    Private Sub PAZAR_YUKLEME()
        If Not IO.File.Exists(Application.StartupPath + "\AC_KAPA_KAYITLAR\PAZAR.txt") Then Exit Sub
        FileOpen(1, Application.StartupPath + "\AC_KAPA_KAYITLAR\PAZAR.txt", OpenMode.Input)

        For I = 1 To 24
            Input(1, PAZAR_AC_SAAT_MTB(I).Text)
        Next I

        For I = 1 To 24
            Input(1, PAZAR_KAP_SAAT_MTB(I).Text)
        Next I

        Input(1, PAZAR_AC_KAPA_ADET.SelectedIndex)

        FileClose(1)

    End Sub
    ''' <summary>
    ''' Mirrors CUMARTESI_KAYDET for PAZAR. The write order must match PAZAR_YUKLEME.
    ''' </summary>
    Private Sub PAZAR_KAYDET()
        FileOpen(1, Application.StartupPath + "\AC_KAPA_KAYITLAR\PAZAR.txt", OpenMode.Output)

        For I = 1 To 24
            WriteLine(1, PAZAR_AC_SAAT_MTB(I).Text)
        Next I

        For I = 1 To 24
            WriteLine(1, PAZAR_KAP_SAAT_MTB(I).Text)
        Next I

        WriteLine(1, PAZAR_AC_KAPA_ADET.SelectedIndex)

        FileClose(1)

    End Sub

    ''' <summary>
    ''' Builds the PAZARTESI group box with three columns of header labels and, under them, rows
    ''' made of a number label, an opening box and a closing box. Each control is stored in the
    ''' PAZARTESI arrays, which is how the other methods reach it by index. The row layout depends
    ''' on the form-level k, labelX, textBoxX, yPosition and spacing, which this method advances as
    ''' it goes.
    ''' </summary>
    Private Sub PAZARTESI_DIZ()

        Dim gp As New GroupBox

        gp.Text = "PAZARTESI"
        gp.Location = New Point(8, 20)
        gp.Size = New Size(630, 290)

        PAZARTESI_GROUPBOX = gp
        Me.Controls.Add(gp)

        Dim I, J, Y As Integer
        Dim lblACILIS As System.Windows.Forms.Label
        Dim lblKAPANIS As System.Windows.Forms.Label
        Dim SIRA_NUMARASI As System.Windows.Forms.Label
        Dim AC_SAAT As System.Windows.Forms.MaskedTextBox
        Dim KAP_SAAT As System.Windows.Forms.MaskedTextBox

        ' Y stays at 20 for every header label, so all six headers sit on one line above the rows.
        I = 0 : J = 45 : Y = 20

        For I = 1 To 3 Step 1

            lblACILIS = New Label
            lblACILIS.Text = "AÇILIŞ"
            lblACILIS.Name = "PT_SAAT" & I.ToString
            lblACILIS.Location = New Point(J, Y)
            lblACILIS.AutoSize = True
            lblACILIS.ForeColor = Color.Black

            PAZARTESI_AC_SAAT_LBL(I) = lblACILIS
            PAZARTESI_GROUPBOX.Controls.Add(lblACILIS)

            ' J is an Integer, so each fractional sum is rounded. For example, 45 + 206.67 gives
            ' 252, then 458.67 gives 459, so the opening headers sit at x = 45, 252 and 459.
            J = J + 206.66666666666666
        Next I

        ' The closing headers start 85 px right of the opening ones. With the same rounding they
        ' land at x = 130, 333 and 536.
        J = 130
        For I = 1 To 3 Step 1

            lblKAPANIS = New Label
            lblKAPANIS.Text = "KAPANIŞ"
            lblKAPANIS.Name = "PT_ANONS" & I.ToString
            lblKAPANIS.Location = New Point(J, Y)
            lblKAPANIS.AutoSize = True
            lblKAPANIS.ForeColor = Color.Black

            PAZARTESI_KAP_SAAT_LBL(I) = lblKAPANIS
            PAZARTESI_GROUPBOX.Controls.Add(lblKAPANIS)

            J = J + 203.33333333333334
        Next I

        ' Each pass of this loop builds one column of eight rows.
        For I = 1 To 3

            ' T runs over eight consecutive indices from k. Because k grows by 8 after each
            ' column, the three columns fill 24 consecutive array slots without overlap.
            For T = k To k + 7

                SIRA_NUMARASI = New Label
                ' Numbers below 10 get a leading zero, so row 7 shows "07".
                If T < 10 Then SIRA_NUMARASI.Text = "0" & T.ToString Else SIRA_NUMARASI.Text = T.ToString
                SIRA_NUMARASI.Name = "PAZARTESILABEL" & T.ToString
                If T < 10 Then SIRA_NUMARASI.Location = New Point(labelX - 2, yPosition + 20)
                If T >= 10 Then SIRA_NUMARASI.Location = New Point(labelX - 2, yPosition + 20)
                SIRA_NUMARASI.AutoSize = True
                SIRA_NUMARASI.ForeColor = Color.Brown
                PAZARTESI_SIRA_LBL(T) = SIRA_NUMARASI
                PAZARTESI_GROUPBOX.Controls.Add(SIRA_NUMARASI)

                AC_SAAT = New MaskedTextBox
                AC_SAAT.Name = "AC_SAAT" & T.ToString

                AC_SAAT.Mask = "00:00:00"
                AC_SAAT.Location = New Point(textBoxX, yPosition + 12)
                AC_SAAT.Font = New Font("Microsoft Sans Serif", 13, FontStyle.Bold)
                AC_SAAT.BackColor = Color.Wheat
                AC_SAAT.ForeColor = Color.Navy
                AC_SAAT.TextAlign = HorizontalAlignment.Center
                AC_SAAT.Width = 82
                AC_SAAT.Height = 23

                PAZARTESI_AC_SAAT_MTB(T) = AC_SAAT
                PAZARTESI_GROUPBOX.Controls.Add(AC_SAAT)


                KAP_SAAT = New MaskedTextBox
                KAP_SAAT.Name = "PAZARTESISAAT" & T.ToString

                KAP_SAAT.Mask = "00:00:00"
                ' The closing box sits 90 px right of the opening box. With both boxes 82 px wide,
                ' this leaves an 8 px gap between them.
                KAP_SAAT.Location = New Point(textBoxX + 90, yPosition + 12)
                KAP_SAAT.Font = New Font("Microsoft Sans Serif", 13, FontStyle.Bold)
                KAP_SAAT.BackColor = Color.Violet
                KAP_SAAT.ForeColor = Color.Black
                KAP_SAAT.TextAlign = HorizontalAlignment.Center
                KAP_SAAT.Width = 82
                KAP_SAAT.Height = 23

                PAZARTESI_KAP_SAAT_MTB(T) = KAP_SAAT
                PAZARTESI_GROUPBOX.Controls.Add(KAP_SAAT)


                ' Each row moves down by spacing + 4 px from the one above it.
                yPosition = yPosition + (spacing + 4)
            Next


            ' The next column starts 205 px to the right, and its y position restarts at 30. The
            ' first column starts at whatever yPosition held when the method was entered.
            labelX = labelX + 205
            textBoxX = textBoxX + 205
            yPosition = 30
            k = k + 8

        Next

    End Sub

    ''' <summary>
    ''' Hides all 24 CUMARTESI rows and the three header pairs, then shows rows 1 up to the
    ''' selector's SelectedIndex. When SelectedIndex is 0 or -1, the loop does not run and
    ''' everything stays hidden.
    ''' </summary>
    Private Sub CUMARTESI_GIZLE()

        For I = 1 To 24
            CUMARTESI_AC_SAAT_MTB(I).Visible = False
            CUMARTESI_KAP_SAAT_MTB(I).Visible = False
            CUMARTESI_SIRA_LBL(I).Visible = False
        Next

        For I = 1 To 3
            CUMARTESI_AC_SAAT_LBL(I).Visible = False
            CUMARTESI_KAP_SAAT_LBL(I).Visible = False
        Next

        For I = 1 To CUMARTESI_AC_KAPA_ADET.SelectedIndex
            CUMARTESI_AC_SAAT_MTB(I).Visible = True
            CUMARTESI_KAP_SAAT_MTB(I).Visible = True
            CUMARTESI_SIRA_LBL(I).Visible = True
            If I > 0 Then
                CUMARTESI_AC_SAAT_LBL(1).Visible = True
                CUMARTESI_KAP_SAAT_LBL(1).Visible = True
            End If
            ' The thresholds 8 and 16 line up with eight rows per column. For example,
            ' SelectedIndex 10 shows rows 1 to 10 and the first two header pairs, but not the
            ' third.
            If I > 8 Then
                CUMARTESI_AC_SAAT_LBL(2).Visible = True
                CUMARTESI_KAP_SAAT_LBL(2).Visible = True
            End If
            If I > 16 Then
                CUMARTESI_AC_SAAT_LBL(3).Visible = True
                CUMARTESI_KAP_SAAT_LBL(3).Visible = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the CUMARTESI arrays back into the boxes, the reverse of the parse below. "D2" pads
    ''' each value to two digits, so 7, 5 and 0 become "07:05:00".
    ''' </summary>
    Private Sub CUMARTESI_DEGISKENLERDEKI_VERILERI_MASKEDTEXTBOXA_AKTAR()
        Dim SAAT_S, DAK_S, SN_S As String
        For I = 1 To 24
            SAAT_S = CUMARTESI_AC_SAAT(I).ToString("D2")
            DAK_S = CUMARTESI_AC_DAK(I).ToString("D2")
            SN_S = CUMARTESI_AC_SN(I).ToString("D2")
            Dim SAAT_K, DAK_K, SN_K As String

            SAAT_K = CUMARTESI_KAP_SAAT(I).ToString("D2")
            DAK_K = CUMARTESI_KAP_DAK(I).ToString("D2")
            SN_K = CUMARTESI_KAP_SN(I).ToString("D2")

            CUMARTESI_AC_SAAT_MTB(I).Text = SAAT_S & ":" & DAK_S & ":" & SN_S
            CUMARTESI_KAP_SAAT_MTB(I).Text = SAAT_K & ":" & DAK_K & ":" & SN_K
        Next
    End Sub
    ''' <summary>
    ''' Same parse and range check as the CUMA version, applied to the CUMARTESI boxes and arrays.
    ''' It stops at the first bad row with HATA set to 1.
    ''' </summary>
    Private Sub CUMARTESI_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()

        For I = 1 To 24

            CUMARTESI_AC_SAAT(I) = (Val(CUMARTESI_AC_SAAT_MTB(I).Text.PadRight(8)(0)) * 10) + Val(CUMARTESI_AC_SAAT_MTB(I).Text.PadRight(8)(1))
            CUMARTESI_AC_DAK(I) = (Val(CUMARTESI_AC_SAAT_MTB(I).Text.PadRight(8)(3)) * 10) + Val(CUMARTESI_AC_SAAT_MTB(I).Text.PadRight(8)(4))
            CUMARTESI_AC_SN(I) = (Val(CUMARTESI_AC_SAAT_MTB(I).Text.PadRight(8)(6)) * 10) + Val(CUMARTESI_AC_SAAT_MTB(I).Text.PadRight(8)(7))

            CUMARTESI_KAP_SAAT(I) = (Val(CUMARTESI_KAP_SAAT_MTB(I).Text.PadRight(8)(0)) * 10) + Val(CUMARTESI_KAP_SAAT_MTB(I).Text.PadRight(8)(1))
            CUMARTESI_KAP_DAK(I) = (Val(CUMARTESI_KAP_SAAT_MTB(I).Text.PadRight(8)(3)) * 10) + Val(CUMARTESI_KAP_SAAT_MTB(I).Text.PadRight(8)(4))
            CUMARTESI_KAP_SN(I) = (Val(CUMARTESI_KAP_SAAT_MTB(I).Text.PadRight(8)(6)) * 10) + Val(CUMARTESI_KAP_SAAT_MTB(I).Text.PadRight(8)(7))

            If (CUMARTESI_AC_SAAT(I) > 23) Or (CUMARTESI_AC_DAK(I) > 59) Or (CUMARTESI_AC_SN(I) > 59) Then
                MessageBox.Show(" CUMARTESI listesinde " & I.ToString & ". Acılıs kutudaki Veri geçersiz! (Saat: 0-23, Dakika: 0-59, Saniye: 0-59)", "Aralık Hatası", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                HATA = 1
                Exit Sub
            End If

            If (CUMARTESI_KAP_SAAT(I) > 23) Or (CUMARTESI_KAP_DAK(I) > 59) Or (CUMARTESI_KAP_SN(I) > 59) Then
                MessageBox.Show(" CUMARTESI listesinde " & I.ToString & ". Kapanış kutudaki Veri geçersiz! (Saat: 0-23, Dakika: 0-59, Saniye: 0-59)", "Aralık Hatası", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                HATA = 1
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same show and hide logic as CUMARTESI_GIZLE, driven by PAZAR_AC_KAPA_ADET.SelectedIndex.
    ''' </summary>
    Private Sub PAZAR_GIZLE()

        For I = 1 To 24
            PAZAR_AC_SAAT_MTB(I).Visible = False
            PAZAR_KAP_SAAT_MTB(I).Visible = False
            PAZAR_SIRA_LBL(I).Visible = False
        Next

        For I = 1 To 3
            PAZAR_AC_SAAT_LBL(I).Visible = False
            PAZAR_KAP_SAAT_LBL(I).Visible = False
        Next

        For I = 1 To PAZAR_AC_KAPA_ADET.SelectedIndex
            PAZAR_AC_SAAT_MTB(I).Visible = True
            PAZAR_KAP_SAAT_MTB(I).Visible = True
            PAZAR_SIRA_LBL(I).Visible = True
            If I > 0 Then
                PAZAR_AC_SAAT_LBL(1).Visible = True
                PAZAR_KAP_SAAT_LBL(1).Visible = True
            End If
            If I > 8 Then
                PAZAR_AC_SAAT_LBL(2).Visible = True
                PAZAR_KAP_SAAT_LBL(2).Visible = True
            End If
            If I > 16 Then
                PAZAR_AC_SAAT_LBL(3).Visible = True
                PAZAR_KAP_SAAT_LBL(3).Visible = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Formats the PAZAR arrays into the boxes as two-digit "HH:MM:SS" text. This is the inverse of
    ''' PAZAR_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR.
    ''' </summary>
    Private Sub PAZAR_DEGISKENLERDEKI_VERILERI_MASKEDTEXTBOXA_AKTAR()
        Dim SAAT_S, DAK_S, SN_S As String
        For I = 1 To 24
            SAAT_S = PAZAR_AC_SAAT(I).ToString("D2")
            DAK_S = PAZAR_AC_DAK(I).ToString("D2")
            SN_S = PAZAR_AC_SN(I).ToString("D2")
            Dim SAAT_K, DAK_K, SN_K As String

            SAAT_K = PAZAR_KAP_SAAT(I).ToString("D2")
            DAK_K = PAZAR_KAP_DAK(I).ToString("D2")
            SN_K = PAZAR_KAP_SN(I).ToString("D2")

            PAZAR_AC_SAAT_MTB(I).Text = SAAT_S & ":" & DAK_S & ":" & SN_S
            PAZAR_KAP_SAAT_MTB(I).Text = SAAT_K & ":" & DAK_K & ":" & SN_K
        Next
    End Sub
    ''' <summary>
    ''' Parses the PAZAR boxes into the arrays using the same character positions and bounds as the
    ''' CUMA version. The first invalid row warns, sets HATA to 1 and returns, leaving the rows
    ''' after it unchanged.
    ''' </summary>
    Private Sub PAZAR_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()

        For I = 1 To 24

            PAZAR_AC_SAAT(I) = (Val(PAZAR_AC_SAAT_MTB(I).Text.PadRight(8)(0)) * 10) + Val(PAZAR_AC_SAAT_MTB(I).Text.PadRight(8)(1))
            PAZAR_AC_DAK(I) = (Val(PAZAR_AC_SAAT_MTB(I).Text.PadRight(8)(3)) * 10) + Val(PAZAR_AC_SAAT_MTB(I).Text.PadRight(8)(4))
            PAZAR_AC_SN(I) = (Val(PAZAR_AC_SAAT_MTB(I).Text.PadRight(8)(6)) * 10) + Val(PAZAR_AC_SAAT_MTB(I).Text.PadRight(8)(7))

            PAZAR_KAP_SAAT(I) = (Val(PAZAR_KAP_SAAT_MTB(I).Text.PadRight(8)(0)) * 10) + Val(PAZAR_KAP_SAAT_MTB(I).Text.PadRight(8)(1))
            PAZAR_KAP_DAK(I) = (Val(PAZAR_KAP_SAAT_MTB(I).Text.PadRight(8)(3)) * 10) + Val(PAZAR_KAP_SAAT_MTB(I).Text.PadRight(8)(4))
            PAZAR_KAP_SN(I) = (Val(PAZAR_KAP_SAAT_MTB(I).Text.PadRight(8)(6)) * 10) + Val(PAZAR_KAP_SAAT_MTB(I).Text.PadRight(8)(7))

            If (PAZAR_AC_SAAT(I) > 23) Or (PAZAR_AC_DAK(I) > 59) Or (PAZAR_AC_SN(I) > 59) Then
                MessageBox.Show(" PAZAR listesinde " & I.ToString & ". Acılıs kutudaki Veri geçersiz! (Saat: 0-23, Dakika: 0-59, Saniye: 0-59)", "Aralık Hatası", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                HATA = 1
                Exit Sub
            End If

            If (PAZAR_KAP_SAAT(I) > 23) Or (PAZAR_KAP_DAK(I) > 59) Or (PAZAR_KAP_SN(I) > 59) Then
                MessageBox.Show(" PAZAR listesinde " & I.ToString & ". Kapanış kutudaki Veri geçersiz! (Saat: 0-23, Dakika: 0-59, Saniye: 0-59)", "Aralık Hatası", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                HATA = 1
                Exit Sub
            End If
        Next

    End Sub

End Class
