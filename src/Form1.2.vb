' Form1 loads and saves weekly open and close schedules, one text file per day in the
' AC_KAPA_KAYITLAR folder beside the executable, and shows one day's page at a time. Each day has
' 24 open and 24 close masked text boxes plus a count combo box, reached through arrays indexed 1
' to 24. The save routines and load routines must use the same order: the 24 open texts, then the
' 24 close texts, then the combo index. The day's hour, minute and second arrays are turned into
' HH:MM:SS text and parsed back with range checks, and any failure sets HATA to 1.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The _YUKLEME calls write into arrays such as PAZARTESI_AC_SAAT_MTB(i), so those arrays must
    ''' hold controls before the calls run. That is why every _DIZ call comes before them.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SerialPort converts text with ASCII unless told otherwise. This switches it to the
        ' system's default code page, so characters above 127 are not sent as question marks.
        SerialPort1.Encoding = System.Text.Encoding.Default
        COMPORT_AYARLA()
        '      *** DEĞİŞKENLERİ VE GİRİŞ LABELLER İNİ DİZ ***
        Call PAZARTESI_DIZ()
        Call SALI_DIZ()
        Call CARSAMBA_DIZ()
        Call PERSEMBE_DIZ()
        Call CUMA_DIZ()
        Call CUMARTESI_DIZ()
        Call PAZAR_DIZ()
        '      *** KAYITLI DOSYALARDAN YÜKLE ***
        Call PAZARTESI_YUKLEME()
        Call SALI_YUKLEME()
        Call CARSAMBA_YUKLEME()
        Call PERSEMBE_YUKLEME()
        Call CUMA_YUKLEME()
        Call CUMARTESI_YUKLEME()
        Call PAZAR_YUKLEME()
        '       *** HARD RESET SONRASI BUTONLAR YANIK GÖRÜNÜR ***
        PAZARTESI_BT.BackColor = Color.OrangeRed
        SALI_BT.BackColor = Color.Green
        CARSAMBA_BT.BackColor = Color.Green
        PERSEMBE_BT.BackColor = Color.Green
        CUMA_BT.BackColor = Color.Green
        CUMARTESI_BT.BackColor = Color.Green
        PAZAR_BT.BackColor = Color.Green
        '       *** COMBODA BUTONLA UYUMLU GÜN GÖSTER ***
        PAZARTESI_AC_KAPA_ADET.Enabled = True
        SALI_AC_KAPA_ADET.Enabled = False
        CARSAMBA_AC_KAPA_ADET.Enabled = False
        PERSEMBE_AC_KAPA_ADET.Enabled = False
        CUMA_AC_KAPA_ADET.Enabled = False
        CUMARTESI_AC_KAPA_ADET.Enabled = False
        PAZAR_AC_KAPA_ADET.Enabled = False
        '       *** GRUP BOXLAR SADECE PONTEKİ GÖSTER ***
        PAZARTESI_GROUPBOX.Visible = True
        SALI_GROUPBOX.Visible = False
        CARSAMBA_GROUPBOX.Visible = False
        PERSEMBE_GROUPBOX.Visible = False
        CUMA_GROUPBOX.Visible = False
        CUMARTESI_GROUPBOX.Visible = False
        PAZAR_GROUPBOX.Visible = False
    End Sub

    '    ***AC_KAPA KUTULARINI GIZLE***
    '  *** PAZARTESI KAYDETME VE YÜKLEME,
    '      MASKEDTEXTE AKTAR, MASKEDTEXTBOX DEGERLERINI AL ***

    Private Sub PAZARTESI_YUKLEME()
        'dosyamızı okumaya aç
        If Not IO.File.Exists(Application.StartupPath + "\AC_KAPA_KAYITLAR\PAZARTESI.txt") Then Exit Sub
        ' Input mode reads the values that WriteLine saved, in the same order they were written.
        FileOpen(1, Application.StartupPath + "\AC_KAPA_KAYITLAR\PAZARTESI.txt", OpenMode.Input)
        Dim i As Integer

        'masked text boxlara değerleri attık
        For i = 1 To 24
            ' File number 1 is shared by every load and save routine, so each must close its file
            ' before the next one opens. A missing file is skipped above.
            Input(1, PAZARTESI_AC_SAAT_MTB(i).Text)
        Next

        'masked text boxlara değerleri attık
        For i = 1 To 24
            ' The close times come only after all 24 open times. Reading them out of order would
            ' put open values into close boxes.
            Input(1, PAZARTESI_KAP_SAAT_MTB(i).Text)
        Next

        'combo box degerleri atıyor
        Input(1, PAZARTESI_AC_KAPA_ADET.SelectedIndex)

        ' The combo index was the 49th and last value read into the controls. The file is then
        ' released so that file number 1 is free again.
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Output mode creates the file, or empties it if it exists. WriteLine puts each text in quotes
    ''' on its own line, which lets Input read back values that contain colons.
    ''' </summary>
    Private Sub PAZARTESI_KAYDET()
        'dosya açık
        FileOpen(1, Application.StartupPath + "\AC_KAPA_KAYITLAR\PAZARTESI.txt", OpenMode.Output)

        Dim i As Integer

        For i = 1 To 24
            WriteLine(1, PAZARTESI_AC_SAAT_MTB(i).Text)
        Next

        For i = 1 To 24
            WriteLine(1, PAZARTESI_KAP_SAAT_MTB(i).Text)
        Next

        WriteLine(1, PAZARTESI_AC_KAPA_ADET.SelectedIndex)

        FileClose(1)
    End Sub

    ''' <summary>
    ''' First every row and all three header labels are hidden. Then rows 1 to the combo's
    ''' SelectedIndex are shown again. Header label 1 appears once any row is visible, label 2 past
    ''' row 8, and label 3 past row 16. For example, an index of 10 shows rows 1 to 10 and labels 1
    ''' and 2. An index of 0 or -1 leaves everything hidden.
    ''' </summary>
    Private Sub PAZARTESI_GIZLE()

        Dim i As Integer
        For i = 1 To 24
            PAZARTESI_AC_SAAT_MTB(i).Visible = False
            PAZARTESI_KAP_SAAT_MTB(i).Visible = False
            PAZARTESI_SIRA_LBL(i).Visible = False
        Next

        For i = 1 To 3
            PAZARTESI_AC_SAAT_LBL(i).Visible = False
            PAZARTESI_KAP_SAAT_LBL(i).Visible = False
        Next

        For i = 1 To PAZARTESI_AC_KAPA_ADET.SelectedIndex
            PAZARTESI_AC_SAAT_MTB(i).Visible = True
            PAZARTESI_KAP_SAAT_MTB(i).Visible = True
            PAZARTESI_SIRA_LBL(i).Visible = True
            If i > 0 Then
                PAZARTESI_AC_SAAT_LBL(1).Visible = True
                PAZARTESI_KAP_SAAT_LBL(1).Visible = True
            End If
            If i > 8 Then
                PAZARTESI_AC_SAAT_LBL(2).Visible = True
                PAZARTESI_KAP_SAAT_LBL(2).Visible = True
            End If
            If i > 16 Then
                PAZARTESI_AC_SAAT_LBL(3).Visible = True
                PAZARTESI_KAP_SAAT_LBL(3).Visible = True
            End If
        Next

    End Sub

    ''' <summary>
    ''' Each number is padded to two digits and the parts are joined with colons. For example, 7, 30
    ''' and 5 become "07:30:05".
    ''' </summary>
    Private Sub PAZARTESI_DEGISKENLERDEKI_VERILERI_MASKEDTEXTBOXA_AKTAR()
        Dim AC_SA, AC_DA, AC_SN, KA_SA, KA_DA, KA_SN As String

        Dim i As Integer
        For i = 1 To 24
            AC_SA = PAZARTESI_AC_SAAT(i).ToString("D2")
            AC_DA = PAZARTESI_AC_DAK(i).ToString("D2")
            AC_SN = PAZARTESI_AC_SN(i).ToString("D2")
            KA_SA = PAZARTESI_KAP_SAAT(i).ToString("D2")
            KA_DA = PAZARTESI_KAP_DAK(i).ToString("D2")
            KA_SN = PAZARTESI_KAP_SN(i).ToString("D2")

            PAZARTESI_AC_SAAT_MTB(i).Text = AC_SA & ":" & AC_DA & ":" & AC_SN
            PAZARTESI_KAP_SAAT_MTB(i).Text = KA_SA & ":" & KA_DA & ":" & KA_SN
        Next

    End Sub

    ''' <summary>
    ''' Each part is built from single digits, so it can only be 0 to 99, and only the upper limits
    ''' need checking. The first bad row shows a warning, sets HATA to 1 and stops the loop, so
    ''' later rows keep their old values.
    ''' </summary>
    Private Sub PAZARTESI_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()
        ' 1-24 ARASINDAKI SAAT,DAKIKA ve SANİYE DEGERINE SOKUYOUZ
        Dim i As Integer
        For i = 1 To 24


            ' Each part is read from fixed character positions of the HH:MM:SS text, padded to eight
            ' characters; "07:30:05" gives hour 7, minute 30, second 5. Val turns a non-digit or
            ' missing character into 0.
            PAZARTESI_AC_SAAT(i) = Val(PAZARTESI_AC_SAAT_MTB(i).Text.PadRight(8)(0)) * 10 + Val(PAZARTESI_AC_SAAT_MTB(i).Text.PadRight(8)(1))
            PAZARTESI_AC_DAK(i) = Val(PAZARTESI_AC_SAAT_MTB(i).Text.PadRight(8)(3)) * 10 + Val(PAZARTESI_AC_SAAT_MTB(i).Text.PadRight(8)(4))
            PAZARTESI_AC_SN(i) = Val(PAZARTESI_AC_SAAT_MTB(i).Text.PadRight(8)(6)) * 10 + Val(PAZARTESI_AC_SAAT_MTB(i).Text.PadRight(8)(7))

            PAZARTESI_KAP_SAAT(i) = Val(PAZARTESI_KAP_SAAT_MTB(i).Text.PadRight(8)(0)) * 10 + Val(PAZARTESI_KAP_SAAT_MTB(i).Text.PadRight(8)(1))
            PAZARTESI_KAP_DAK(i) = Val(PAZARTESI_KAP_SAAT_MTB(i).Text.PadRight(8)(3)) * 10 + Val(PAZARTESI_KAP_SAAT_MTB(i).Text.PadRight(8)(4))
            PAZARTESI_KAP_SN(i) = Val(PAZARTESI_KAP_SAAT_MTB(i).Text.PadRight(8)(6)) * 10 + Val(PAZARTESI_KAP_SAAT_MTB(i).Text.PadRight(8)(7))

            ' ARALIK HATALARI
            If PAZARTESI_AC_SAAT(i) > 23 Or PAZARTESI_AC_DAK(i) > 59 Or PAZARTESI_AC_SN(i) > 59 Then
                MessageBox.Show(" PAZARTESI listesinde " & i.ToString & ". Açılış kutudaki Veri geçersiz! (Saat: 0-23, Dakika: 0-59, Saniye: 0-59)", "Aralık Hatası", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                HATA = 1
                Exit For
            End If
            ' The close time is checked only after that row's open time has passed. For example,
            ' "24:00:00" gives hour 24, which is more than 23, so it is rejected.
            If PAZARTESI_KAP_SAAT(i) > 23 Or PAZARTESI_KAP_DAK(i) > 59 Or PAZARTESI_KAP_SN(i) > 59 Then
                MessageBox.Show(" PAZARTESI listesinde " & i.ToString & ". Kapanış kutudaki Veri geçersiz! (Saat: 0-23, Dakika: 0-59, Saniye: 0-59)", "Aralık Hatası", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                HATA = 1
                Exit For
            End If


        Next


    End Sub


    ''' <summary>
    ''' SALI uses the same 49-value layout as PAZARTESI, kept in its own file, and is likewise
    ''' skipped when the file is missing.
    ''' </summary>
    Private Sub SALI_YUKLEME()
        'dosyamızı okumaya aç
        If Not IO.File.Exists(Application.StartupPath + "\AC_KAPA_KAYITLAR\SALI.txt") Then Exit Sub
        FileOpen(1, Application.StartupPath + "\AC_KAPA_KAYITLAR\SALI.txt", OpenMode.Input)
        Dim i As Integer

        'masked text boxlara değerleri attık
        For i = 1 To 24
            Input(1, SALI_AC_SAAT_MTB(i).Text)
        Next

        'masked text boxlara değerleri attık
        For i = 1 To 24
            Input(1, SALI_KAP_SAAT_MTB(i).Text)
        Next

        'combo box degerleri atıyor
        Input(1, SALI_AC_KAPA_ADET.SelectedIndex)

        FileClose(1)
    End Sub

    ''' <summary>
    ''' The write order must match SALI_YUKLEME exactly: the open texts, then the close texts, then
    ''' the combo index.
    ''' </summary>
    Private Sub SALI_KAYDET()
        'dosya açık
        FileOpen(1, Application.StartupPath + "\AC_KAPA_KAYITLAR\SALI.txt", OpenMode.Output)

        Dim i As Integer

        For i = 1 To 24
            WriteLine(1, SALI_AC_SAAT_MTB(i).Text)
        Next

        For i = 1 To 24
            WriteLine(1, SALI_KAP_SAAT_MTB(i).Text)
        Next

        WriteLine(1, SALI_AC_KAPA_ADET.SelectedIndex)

        FileClose(1)
    End Sub

End Class
