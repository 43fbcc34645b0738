' Keeps lists of up to 24 opening and closing times per weekday group in step across three places:
' masked text boxes, numeric hour, minute and second arrays, and text files in the
' AC_KAPA_KAYITLAR folder under the startup path. Load routines fill a group's boxes and its count
' selector from that group's file. Save routines write the boxes and the count selector back in
' the same order. A hide routine shows only as many rows as the count selector's index gives, with
' up to three header label pairs. One routine formats the arrays into "HH:mm:ss" box text, and its
' counterpart parses that text back, range-checks it and reports errors through the shared HATA
' field.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides all 24 row boxes, their sequence labels and the three header pairs, then shows rows 1
    ''' through the count selector's SelectedIndex. An index of 0, or -1 when nothing is selected,
    ''' leaves everything hidden.
    ''' </summary>
    Private Sub SALI_GIZLE()

        ' Every row is reset first so that lowering the count hides rows; without this, rows shown
        ' for an earlier, larger count would stay visible.
        For i = 1 To 24
            SALI_AC_SAAT_MTB(i).Visible = False
            SALI_KAP_SAAT_MTB(i).Visible = False
            SALI_SIRA_LBL(i).Visible = False
        Next

        For i = 1 To 3
            SALI_AC_SAAT_LBL(i).Visible = False
            SALI_KAP_SAAT_LBL(i).Visible = False
        Next

        Dim toplamac As Integer
        ' The selected index itself is used as the row count, so the item at index n stands for n
        ' rows.
        toplamac = SALI_AC_KAPA_ADET.SelectedIndex

        For a = 1 To toplamac
            SALI_AC_SAAT_MTB(a).Visible = True
            SALI_KAP_SAAT_MTB(a).Visible = True
            SALI_SIRA_LBL(a).Visible = True

            ' The loop variable starts at 1, so this test passes on every pass: the first header
            ' pair appears whenever at least one row is shown.
            If a > 0 Then
                SALI_AC_SAAT_LBL(1).Visible = True
                SALI_KAP_SAAT_LBL(1).Visible = True
            End If

            ' Headers come on in blocks of eight rows. Counts 1-8 show header 1, 9-16 add header
            ' 2, and 17-24 add header 3. Example: a count of 10 shows rows 1-10 with headers 1 and
            ' 2.
            If a > 8 Then
                SALI_AC_SAAT_LBL(2).Visible = True
                SALI_KAP_SAAT_LBL(2).Visible = True
            End If

            If a > 16 Then
                SALI_AC_SAAT_LBL(3).Visible = True
                SALI_KAP_SAAT_LBL(3).Visible = True
            End If

        Next

    End Sub

    ''' <summary>
    ''' Converts the numeric opening and closing arrays of all 24 rows into box text, including rows
    ''' that are currently hidden.
    ''' </summary>
    Private Sub SALI_DEGISKENLERDEKI_VERILERI_MASKEDTEXTBOXA_AKTAR()
        Dim saat As String
        Dim dakika As String
        Dim saniye As String

        Dim saatk As String
        Dim dakikak As String
        Dim saniyek As String

        For i = 1 To 24
            ' D2 pads to at least two digits, so 7 becomes "07". This keeps the fixed
            ' eight-character layout that the parser reads back. A value of 100 or more would
            ' produce three digits and shift the later fields.
            saat = SALI_AC_SAAT(i).ToString("D2")
            dakika = SALI_AC_DAK(i).ToString("D2")
            saniye = SALI_AC_SN(i).ToString("D2")

            saatk = SALI_KAP_SAAT(i).ToString("D2")
            dakikak = SALI_KAP_DAK(i).ToString("D2")
            saniyek = SALI_KAP_SN(i).ToString("D2")

            ' Example: hour 9, minute 5 and second 0 give "09:05:00".
            SALI_AC_SAAT_MTB(i).Text = saat & ":" & dakika & ":" & saniye

            SALI_KAP_SAAT_MTB(i).Text = saatk & ":" & dakikak & ":" & saniyek

        Next

    End Sub

    ''' <summary>
    ''' Parses rows 1 to 24 in order. It stops at the first row whose opening or closing time is out
    ''' of range, after that row's values have already been stored. Later rows keep their earlier
    ''' array values.
    ''' </summary>
    Private Sub SALI_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()

        For i = 1 To 24

            ' Reads fixed character positions of an "HH:mm:ss" text: 0-1 hour, 3-4 minute, 6-7
            ' second. This is the same layout the D2 formatting writes. Example: "07:45:30" gives
            ' 0*10+7=7, 4*10+5=45 and 3*10+0=30. Text shorter than 8 characters is padded
            ' with blanks. A blank or non-digit character counts as 0 through Val.
            SALI_AC_SAAT(i) = (Val(SALI_AC_SAAT_MTB(i).Text.PadRight(8)(0)) * 10) + Val(SALI_AC_SAAT_MTB(i).Text.PadRight(8)(1))
            ' Each digit comes from Val of a single character, so every field ends up between 0
            ' and 99. Only the upper bounds therefore need checking below.
            SALI_AC_DAK(i) = (Val(SALI_AC_SAAT_MTB(i).Text.PadRight(8)(3)) * 10) + Val(SALI_AC_SAAT_MTB(i).Text.PadRight(8)(4))
            SALI_AC_SN(i) = (Val(SALI_AC_SAAT_MTB(i).Text.PadRight(8)(6)) * 10) + Val(SALI_AC_SAAT_MTB(i).Text.PadRight(8)(7))
            SALI_KAP_SAAT(i) = (Val(SALI_KAP_SAAT_MTB(i).Text.PadRight(8)(0)) * 10) + Val(SALI_KAP_SAAT_MTB(i).Text.PadRight(8)(1))
            SALI_KAP_DAK(i) = (Val(SALI_KAP_SAAT_MTB(i).Text.PadRight(8)(3)) * 10) + Val(SALI_KAP_SAAT_MTB(i).Text.PadRight(8)(4))
            SALI_KAP_SN(i) = (Val(SALI_KAP_SAAT_MTB(i).Text.PadRight(8)(6)) * 10) + Val(SALI_KAP_SAAT_MTB(i).Text.PadRight(8)(7))

            ' Any one field over its limit rejects the row. Example: "24:00:00" yields hour 24 and
            ' fails here.
            If SALI_AC_SAAT(i) > 23 Or SALI_AC_DAK(i) > 59 Or SALI_AC_SN(i) > 59 Then
                MessageBox.Show(" SALI listesinde " & i.ToString() & ". Açılış kutudaki Veri geçersiz! (Saat: 0-23, Dakika: 0-59, Saniye: 0-59)", "Aralık Hatası", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' HATA is only ever set to 1 here and never cleared, so a caller that tests it
                ' afterwards must reset it before the call.
                HATA = 1
                Exit Sub
            End If

            ' The closing time is checked only after the same row's opening time has passed.
            If SALI_KAP_SAAT(i) > 23 Or SALI_KAP_DAK(i) > 59 Or SALI_KAP_SN(i) > 59 Then
                MessageBox.Show(" SALI listesinde " & i.ToString() & ". Kapanış kutudaki Veri geçersiz! (Saat: 0-23, Dakika: 0-59, Saniye: 0-59)", "Aralık Hatası", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                HATA = 1
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Restores the CARSAMBA boxes and count selector from CARSAMBA.txt. When the file is absent,
    ''' the routine returns and the controls keep their current contents.
    ''' </summary>
    Private Sub CARSAMBA_YUKLEME()

        If Not IO.File.Exists(Application.StartupPath & "\AC_KAPA_KAYITLAR\CARSAMBA.txt") Then Exit Sub
        ' File number 1 is used by every load and save routine here, so one of them must close it
        ' before another opens it.
        FileOpen(1, Application.StartupPath & "\AC_KAPA_KAYITLAR\CARSAMBA.txt", OpenMode.Input)

        For a = 1 To 24 Step 1

            ' Input reads one delimited field. Because Text is a property passed ByRef, Visual
            ' Basic copies the value read back into the box.
            Input(1, CARSAMBA_AC_SAAT_MTB(a).Text)

        Next

        ' The 24 closing values follow the 24 opening values. This order must match
        ' CARSAMBA_KAYDET, or texts land in the wrong boxes.
        For a = 1 To 24 Step 1

            Input(1, CARSAMBA_KAP_SAAT_MTB(a).Text)

        Next

        ' The final field restores the count selector's index that the save routine wrote last.
        Input(1, CARSAMBA_AC_KAPA_ADET.SelectedIndex)

        FileClose(1)
    End Sub

    Private Sub CARSAMBA_KAYDET()

        ' Output mode creates or truncates CARSAMBA.txt. The AC_KAPA_KAYITLAR folder must already
        ' exist, because FileOpen does not create folders.
        FileOpen(1, Application.StartupPath & "\AC_KAPA_KAYITLAR\CARSAMBA.txt", OpenMode.Output)

        For a = 1 To 24 Step 1
            ' WriteLine puts each text in double quotes on its own line, and Input strips the
            ' quotes on load, so each box text makes the round trip as a single field.
            WriteLine(1, CARSAMBA_AC_SAAT_MTB(a).Text)

        Next

        For a = 1 To 24 Step 1
            WriteLine(1, CARSAMBA_KAP_SAAT_MTB(a).Text)

        Next

        ' Written last and as a number, matching the final Input in CARSAMBA_YUKLEME.
        WriteLine(1, CARSAMBA_AC_KAPA_ADET.SelectedIndex)

        FileClose(1)
    End Sub

    ''' <summary>
    ''' Applies the same show/hide rule as SALI_GIZLE to the CARSAMBA controls: SelectedIndex rows,
    ''' with headers added per block of eight.
    ''' </summary>
    Private Sub CARSAMBA_GIZLE()

        For i = 1 To 24
            CARSAMBA_AC_SAAT_MTB(i).Visible = False
            CARSAMBA_KAP_SAAT_MTB(i).Visible = False
            CARSAMBA_SIRA_LBL(i).Visible = False
        Next

        For i = 1 To 3
            CARSAMBA_AC_SAAT_LBL(i).Visible = False
            CARSAMBA_KAP_SAAT_LBL(i).Visible = False
        Next

        Dim toplamac As Integer
        toplamac = CARSAMBA_AC_KAPA_ADET.SelectedIndex

        For a = 1 To toplamac
            CARSAMBA_AC_SAAT_MTB(a).Visible = True
            CARSAMBA_KAP_SAAT_MTB(a).Visible = True
            CARSAMBA_SIRA_LBL(a).Visible = True

            If a > 0 Then
                CARSAMBA_AC_SAAT_LBL(1).Visible = True
                CARSAMBA_KAP_SAAT_LBL(1).Visible = True
            End If

            If a > 8 Then
                CARSAMBA_AC_SAAT_LBL(2).Visible = True
                CARSAMBA_KAP_SAAT_LBL(2).Visible = True
            End If

            ' Example: a count of 24 keeps all three header pairs on, while a count of 16 leaves
            ' header 3 hidden.
            If a > 16 Then
                CARSAMBA_AC_SAAT_LBL(3).Visible = True
                CARSAMBA_KAP_SAAT_LBL(3).Visible = True
            End If

        Next

    End Sub

    ''' <summary>
    ''' Formats the CARSAMBA arrays into "HH:mm:ss" text, the same layout that
    ''' CARSAMBA_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR parses at fixed positions.
    ''' </summary>
    Private Sub CARSAMBA_DEGISKENLERDEKI_VERILERI_MASKEDTEXTBOXA_AKTAR()
        Dim saat As String
        Dim dakika As String
        Dim saniye As String

        Dim saatk As String
        Dim dakikak As String
        Dim saniyek As String

        For i = 1 To 24
            saat = CARSAMBA_AC_SAAT(i).ToString("D2")
            dakika = CARSAMBA_AC_DAK(i).ToString("D2")
            saniye = CARSAMBA_AC_SN(i).ToString("D2")

            saatk = CARSAMBA_KAP_SAAT(i).ToString("D2")
            dakikak = CARSAMBA_KAP_DAK(i).ToString("D2")
            saniyek = CARSAMBA_KAP_SN(i).ToString("D2")

            CARSAMBA_AC_SAAT_MTB(i).Text = saat & ":" & dakika & ":" & saniye

            CARSAMBA_KAP_SAAT_MTB(i).Text = saatk & ":" & dakikak & ":" & saniyek

        Next

    End Sub

    ''' <summary>
    ''' Uses the same fixed-position parse and range check as the SALI version, with messages that
    ''' name the CARSAMBA list.
    ''' </summary>
    Private Sub CARSAMBA_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()

        For i = 1 To 24

            ' Example: "23:59:59" gives 23, 59 and 59, the largest opening time that passes the
            ' check.
            CARSAMBA_AC_SAAT(i) = (Val(CARSAMBA_AC_SAAT_MTB(i).Text.PadRight(8)(0)) * 10) + Val(CARSAMBA_AC_SAAT_MTB(i).Text.PadRight(8)(1))
            CARSAMBA_AC_DAK(i) = (Val(CARSAMBA_AC_SAAT_MTB(i).Text.PadRight(8)(3)) * 10) + Val(CARSAMBA_AC_SAAT_MTB(i).Text.PadRight(8)(4))
            CARSAMBA_AC_SN(i) = (Val(CARSAMBA_AC_SAAT_MTB(i).Text.PadRight(8)(6)) * 10) + Val(CARSAMBA_AC_SAAT_MTB(i).Text.PadRight(8)(7))
            CARSAMBA_KAP_SAAT(i) = (Val(CARSAMBA_KAP_SAAT_MTB(i).Text.PadRight(8)(0)) * 10) + Val(CARSAMBA_KAP_SAAT_MTB(i).Text.PadRight(8)(1))
            CARSAMBA_KAP_DAK(i) = (Val(CARSAMBA_KAP_SAAT_MTB(i).Text.PadRight(8)(3)) * 10) + Val(CARSAMBA_KAP_SAAT_MTB(i).Text.PadRight(8)(4))
            CARSAMBA_KAP_SN(i) = (Val(CARSAMBA_KAP_SAAT_MTB(i).Text.PadRight(8)(6)) * 10) + Val(CARSAMBA_KAP_SAAT_MTB(i).Text.PadRight(8)(7))

            If CARSAMBA_AC_SAAT(i) > 23 Or CARSAMBA_AC_DAK(i) > 59 Or CARSAMBA_AC_SN(i) > 59 Then
                MessageBox.Show(" CARSAMBA listesinde " & i.ToString() & ". Açılış kutudaki Veri geçersiz! (Saat: 0-23, Dakika: 0-59, Saniye: 0-59)", "Aralık Hatası", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Leaves the loop at once, so later CARSAMBA rows are neither parsed nor checked.
                HATA = 1
                Exit Sub
            End If

            If CARSAMBA_KAP_SAAT(i) > 23 Or CARSAMBA_KAP_DAK(i) > 59 Or CARSAMBA_KAP_SN(i) > 59 Then
                MessageBox.Show(" CARSAMBA listesinde " & i.ToString() & ". Kapanış kutudaki Veri geçersiz! (Saat: 0-23, Dakika: 0-59, Saniye: 0-59)", "Aralık Hatası", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                HATA = 1
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Reads PERSEMBE.txt in the same field order as CARSAMBA_YUKLEME: 24 opening texts, 24 closing
    ''' texts, then the count index.
    ''' </summary>
    Private Sub PERSEMBE_YUKLEME()

        If Not IO.File.Exists(Application.StartupPath & "\AC_KAPA_KAYITLAR\PERSEMBE.txt") Then Exit Sub
        FileOpen(1, Application.StartupPath & "\AC_KAPA_KAYITLAR\PERSEMBE.txt", OpenMode.Input)

        For a = 1 To 24 Step 1
            Input(1, PERSEMBE_AC_SAAT_MTB(a).Text)
        Next

        For a = 1 To 24 Step 1
            Input(1, PERSEMBE_KAP_SAAT_MTB(a).Text)
        Next

        Input(1, PERSEMBE_AC_KAPA_ADET.SelectedIndex)

        FileClose(1)
    End Sub

    ''' <summary>
    ''' Overwrites PERSEMBE.txt with 49 lines (24 opening, 24 closing, 1 count) in the order
    ''' PERSEMBE_YUKLEME reads them back.
    ''' </summary>
    Private Sub PERSEMBE_KAYDET()

        FileOpen(1, Application.StartupPath & "\AC_KAPA_KAYITLAR\PERSEMBE.txt", OpenMode.Output)

        For a = 1 To 24 Step 1
            WriteLine(1, PERSEMBE_AC_SAAT_MTB(a).Text)
        Next

        For a = 1 To 24 Step 1
            WriteLine(1, PERSEMBE_KAP_SAAT_MTB(a).Text)
        Next

        WriteLine(1, PERSEMBE_AC_KAPA_ADET.SelectedIndex)

        FileClose(1)
    End Sub

    ''' <summary>
    ''' Shows the first SelectedIndex PERSEMBE rows. Any count above 0 brings up the first header
    ''' pair.
    ''' </summary>
    Private Sub PERSEMBE_GIZLE()

        For i = 1 To 24
            PERSEMBE_AC_SAAT_MTB(i).Visible = False
            PERSEMBE_KAP_SAAT_MTB(i).Visible = False
            PERSEMBE_SIRA_LBL(i).Visible = False
        Next

        For i = 1 To 3
            PERSEMBE_AC_SAAT_LBL(i).Visible = False
            PERSEMBE_KAP_SAAT_LBL(i).Visible = False
        Next

        Dim toplamac As Integer
        toplamac = PERSEMBE_AC_KAPA_ADET.SelectedIndex

        For a = 1 To toplamac
            PERSEMBE_AC_SAAT_MTB(a).Visible = True
            PERSEMBE_KAP_SAAT_MTB(a).Visible = True
            PERSEMBE_SIRA_LBL(a).Visible = True

            If a > 0 Then
                PERSEMBE_AC_SAAT_LBL(1).Visible = True
                PERSEMBE_KAP_SAAT_LBL(1).Visible = True
            End If

            If a > 8 Then
                PERSEMBE_AC_SAAT_LBL(2).Visible = True
                PERSEMBE_KAP_SAAT_LBL(2).Visible = True
            End If

            If a > 16 Then
                PERSEMBE_AC_SAAT_LBL(3).Visible = True
                PERSEMBE_KAP_SAAT_LBL(3).Visible = True
            End If

        Next

    End Sub

    ''' <summary>
    ''' Writes all 24 PERSEMBE rows, so rows beyond the visible count still hold formatted text that
    ''' the save routine will store.
    ''' </summary>
    Private Sub PERSEMBE_DEGISKENLERDEKI_VERILERI_MASKEDTEXTBOXA_AKTAR()
        Dim saat As String
        Dim dakika As String
        Dim saniye As String

        Dim saatk As String
        Dim dakikak As String
        Dim saniyek As String

        For i = 1 To 24
            saat = PERSEMBE_AC_SAAT(i).ToString("D2")
            dakika = PERSEMBE_AC_DAK(i).ToString("D2")
            saniye = PERSEMBE_AC_SN(i).ToString("D2")

            saatk = PERSEMBE_KAP_SAAT(i).ToString("D2")
            dakikak = PERSEMBE_KAP_DAK(i).ToString("D2")
            saniyek = PERSEMBE_KAP_SN(i).ToString("D2")

            PERSEMBE_AC_SAAT_MTB(i).Text = saat & ":" & dakika & ":" & saniye

            PERSEMBE_KAP_SAAT_MTB(i).Text = saatk & ":" & dakikak & ":" & saniyek

        Next

    End Sub

    ''' <summary>
    ''' Parses the PERSEMBE boxes into the arrays. On the first bad row, it shows a warning naming
    ''' the row number and whether the opening or closing box failed, sets HATA and stops.
    ''' </summary>
    Private Sub PERSEMBE_MASKEDTEXTBOXTAKI_VERILERI_DEGISKENLERE_AKTAR()

        For i = 1 To 24

            PERSEMBE_AC_SAAT(i) = (Val(PERSEMBE_AC_SAAT_MTB(i).Text.PadRight(8)(0)) * 10) + Val(PERSEMBE_AC_SAAT_MTB(i).Text.PadRight(8)(1))
            PERSEMBE_AC_DAK(i) = (Val(PERSEMBE_AC_SAAT_MTB(i).Text.PadRight(8)(3)) * 10) + Val(PERSEMBE_AC_SAAT_MTB(i).Text.PadRight(8)(4))
            PERSEMBE_AC_SN(i) = (Val(PERSEMBE_AC_SAAT_MTB(i).Text.PadRight(8)(6)) * 10) + Val(PERSEMBE_AC_SAAT_MTB(i).Text.PadRight(8)(7))
            PERSEMBE_KAP_SAAT(i) = (Val(PERSEMBE_KAP_SAAT_MTB(i).Text.PadRight(8)(0)) * 10) + Val(PERSEMBE_KAP_SAAT_MTB(i).Text.PadRight(8)(1))
            PERSEMBE_KAP_DAK(i) = (Val(PERSEMBE_KAP_SAAT_MTB(i).Text.PadRight(8)(3)) * 10) + Val(PERSEMBE_KAP_SAAT_MTB(i).Text.PadRight(8)(4))
            PERSEMBE_KAP_SN(i) = (Val(PERSEMBE_KAP_SAAT_MTB(i).Text.PadRight(8)(6)) * 10) + Val(PERSEMBE_KAP_SAAT_MTB(i).Text.PadRight(8)(7))

            ' Example: "12:60:00" yields minute 60 and trips this check.
            If PERSEMBE_AC_SAAT(i) > 23 Or PERSEMBE_AC_DAK(i) > 59 Or PERSEMBE_AC_SN(i) > 59 Then
                MessageBox.Show(" PERSEMBE listesinde " & i.ToString() & ". Açılış kutudaki Veri geçersiz! (Saat: 0-23, Dakika: 0-59, Saniye: 0-59)", "Aralık Hatası", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                HATA = 1
                Exit Sub
            End If

            If PERSEMBE_KAP_SAAT(i) > 23 Or PERSEMBE_KAP_DAK(i) > 59 Or PERSEMBE_KAP_SN(i) > 59 Then
                MessageBox.Show(" PERSEMBE listesinde " & i.ToString() & ". Kapanış kutudaki Veri geçersiz! (Saat: 0-23, Dakika: 0-59, Saniye: 0-59)", "Aralık Hatası", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                HATA = 1
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' A missing CUMA.txt is not an error: the routine returns before opening file 1.
    ''' </summary>
    Private Sub CUMA_YUKLEME()

        If Not IO.File.Exists(Application.StartupPath & "\AC_KAPA_KAYITLAR\CUMA.txt") Then Exit Sub
        FileOpen(1, Application.StartupPath & "\AC_KAPA_KAYITLAR\CUMA.txt", OpenMode.Input)

        For a = 1 To 24 Step 1
            Input(1, CUMA_AC_SAAT_MTB(a).Text)
        Next

        For a = 1 To 24 Step 1
            Input(1, CUMA_KAP_SAAT_MTB(a).Text)
        Next

        Input(1, CUMA_AC_KAPA_ADET.SelectedIndex)

        FileClose(1)
    End Sub

    ''' <summary>
    ''' Save counterpart of CUMA_YUKLEME; both use file number 1 and the same opening, closing,
    ''' count order.
    ''' </summary>
    Private Sub CUMA_KAYDET()

        FileOpen(1, Application.StartupPath & "\AC_KAPA_KAYITLAR\CUMA.txt", OpenMode.Output)

        For a = 1 To 24 Step 1
            WriteLine(1, CUMA_AC_SAAT_MTB(a).Text)
        Next

        For a = 1 To 24 Step 1
            WriteLine(1, CUMA_KAP_SAAT_MTB(a).Text)
        Next

        WriteLine(1, CUMA_AC_KAPA_ADET.SelectedIndex)

        FileClose(1)
    End Sub

    ''' <summary>
    ''' Example: SelectedIndex 17 shows CUMA rows 1-17 and all three header pairs, since 17 is
    ''' greater than 16.
    ''' </summary>
    Private Sub CUMA_GIZLE()

        For i = 1 To 24
            CUMA_AC_SAAT_MTB(i).Visible = False
            CUMA_KAP_SAAT_MTB(i).Visible = False
            CUMA_SIRA_LBL(i).Visible = False
        Next

        For i = 1 To 3
            CUMA_AC_SAAT_LBL(i).Visible = False
            CUMA_KAP_SAAT_LBL(i).Visible = False
        Next

        Dim toplamac As Integer
        toplamac = CUMA_AC_KAPA_ADET.SelectedIndex

        For a = 1 To toplamac
            CUMA_AC_SAAT_MTB(a).Visible = True
            CUMA_KAP_SAAT_MTB(a).Visible = True
            CUMA_SIRA_LBL(a).Visible = True

            If a > 0 Then
                CUMA_AC_SAAT_LBL(1).Visible = True
                CUMA_KAP_SAAT_LBL(1).Visible = True
            End If

            If a > 8 Then
                CUMA_AC_SAAT_LBL(2).Visible = True
                CUMA_KAP_SAAT_LBL(2).Visible = True
            End If

            If a > 16 Then
                CUMA_AC_SAAT_LBL(3).Visible = True
                CUMA_KAP_SAAT_LBL(3).Visible = True
            End If

        Next

    End Sub

    ''' <summary>
    ''' Fills the CUMA boxes from their arrays. The resulting text is exactly eight characters
    ''' whenever every value is below 100.
    ''' </summary>
    Private Sub CUMA_DEGISKENLERDEKI_VERILERI_MASKEDTEXTBOXA_AKTAR()
        Dim saat As String
        Dim dakika As String
        Dim saniye As String

        Dim saatk As String
        Dim dakikak As String
        Dim saniyek As String

        For i = 1 To 24
            saat = CUMA_AC_SAAT(i).ToString("D2")
            dakika = CUMA_AC_DAK(i).ToString("D2")
            saniye = CUMA_AC_SN(i).ToString("D2")

            saatk = CUMA_KAP_SAAT(i).ToString("D2")
            dakikak = CUMA_KAP_DAK(i).ToString("D2")
            saniyek = CUMA_KAP_SN(i).ToString("D2")

            CUMA_AC_SAAT_MTB(i).Text = saat & ":" & dakika & ":" & saniye

            CUMA_KAP_SAAT_MTB(i).Text = saatk & ":" & dakikak & ":" & saniyek

        Next

    End Sub

End Class
