' Builds five grids of time-entry controls at run time, one GroupBox per method, each holding
' three columns of eight numbered rows (24 rows in all). Every row has a sequence label and two
' MaskedTextBox controls that take the "00:00:00" pattern. Each new control is added to its group
' and also stored in a form-level array under its row or column number, so other code can reach it
' by index. The methods share the form fields spacing, k, labelX, textBoxX and yPosition as layout
' cursors, but each method resets them on entry, so the methods can run in any order. All five
' groups get the same location and size, so they overlap in one rectangle on the form.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the SALI group in two stages: the header row first, then the 24 data rows column by
    ''' column. Calling it again adds another group and overwrites the stored references, and the
    ''' earlier controls stay on the form.
    ''' </summary>
    Private Sub SALI_DIZ()
        Dim gp As New GroupBox          'Her seferinde New GroupBox oluşturuluyor .
        gp.Text = "SALI"           'Başlığa ulaşmak için  
        gp.Location = New Point(8, 20)             'Pozisyon Veriyoruz .
        gp.Size = New Size(620, 290)
        ' The field must be set before the loops below, because they add their controls through
        ' SALI_GROUPBOX rather than through gp.
        SALI_GROUPBOX = gp
        Me.Controls.Add(gp)
        Dim i As Integer
        ' lblX and lblY place the header labels only. lblY = 20 keeps the headers above the first
        ' row, whose text boxes start at y 42.
        Dim lblX As Integer = 45
        Dim lblY As Integer = 20
        ' These are the layout cursors. k is the first row number of the current column, labelX
        ' and textBoxX are the left edges of its number label and first box, and yPosition is the
        ' top of the current row. The reset matters because a previous method leaves k at 25 and
        ' labelX at 625, which would start the numbering at 25 and place the columns past the
        ' group's 620-pixel width.
        spacing = 25
        k = 1
        labelX = 10
        textBoxX = 30
        yPosition = 30


        ' One AÇILIŞ header per column, stored at indices 1 to 3.
        For i = 1 To 3
            Dim lblACILIS As New Label
            lblACILIS.Text = "AÇILIŞ"
            lblACILIS.Name = "SL_SAAT" + i.ToString()

            lblACILIS.Location = New Point(lblX, lblY)
            lblACILIS.AutoSize = True
            lblACILIS.ForeColor = Color.Black

            SALI_AC_SAAT_LBL(i) = lblACILIS
            SALI_GROUPBOX.Controls.Add(lblACILIS)
            ' lblX is an Integer, so each fractional step is rounded back on assignment. 45 +
            ' 206.67 gives 252, then 458.67 gives 459, which puts the headers near x 45, 252 and
            ' 459, over the first box of each column (30, 235, 440).
            lblX += 206.66666666666666
        Next


        ' The KAPANIŞ headers start 85 pixels further right, above the second box of each column,
        ' which sits at textBoxX + 90.
        lblX = 130
        For i = 1 To 3
            Dim lblKAPANIS As New Label
            lblKAPANIS.Text = "KAPANIŞ"
            lblKAPANIS.Name = "SL_ANONS" + i.ToString()
            lblKAPANIS.Location = New Point(lblX, lblY)
            lblKAPANIS.AutoSize = True
            lblKAPANIS.ForeColor = Color.Black

            SALI_KAP_SAAT_LBL(i) = lblKAPANIS
            SALI_GROUPBOX.Controls.Add(lblKAPANIS)
            ' This step is rounded the same way, so the headers land at 130, 333 and 536.
            lblX += 203.33333333333334
        Next

        Dim t As Integer
        Dim n As Integer
        ' t counts the three columns, and n runs through eight consecutive row numbers, k to k+7,
        ' in each column. The columns therefore hold rows 1-8, 9-16 and 17-24, and every array
        ' indexed by n below must accept indices 1 through 24.
        For t = 1 To 3
            For n = k To k + 7
                Dim lbl As New Label

                ' Zero-pads single digits so every row label shows two characters: 7 becomes "07"
                ' and 12 stays "12".
                If n < 10 Then
                    lbl.Text = "0" & n.ToString()
                Else
                    lbl.Text = n.ToString()
                End If

                lbl.Name = "SALILABEL" & n.ToString()

                ' The label sits 2 pixels left of labelX and 8 pixels lower than the boxes' top
                ' (yPosition + 20 against + 12). For the first row of column one that is (8, 50),
                ' beside boxes at y 42.
                If n < 10 Then
                    lbl.Location = New Point(labelX - 2, yPosition + 20)
                End If

                If n >= 10 Then
                    lbl.Location = New Point(labelX - 2, yPosition + 20)
                End If

                lbl.AutoSize = True
                lbl.ForeColor = Color.Brown

                SALI_SIRA_LBL(n) = lbl
                SALI_GROUPBOX.Controls.Add(lbl)

                ' This is the first time box of the row, at the column's left edge textBoxX.
                Dim AC_SAAT As New MaskedTextBox

                ' Unlike the second box, this name has no day prefix, so the same name appears in
                ' every day's group. The array slot, not the name, tells the days apart.
                AC_SAAT.Name = "AC_SAAT" & n.ToString()
                ' The mask accepts only digits in the six places and keeps the colons as fixed
                ' literals. It does not check that the digits form a real time, so 99:99:99 can be
                ' typed.
                AC_SAAT.Mask = "00:00:00"
                AC_SAAT.Location = New Point(textBoxX, yPosition + 12)
                AC_SAAT.Font = New Font("Microsoft Sans Serif", 13, FontStyle.Bold)
                AC_SAAT.BackColor = Color.Wheat
                AC_SAAT.ForeColor = Color.Navy
                AC_SAAT.TextAlign = HorizontalAlignment.Center
                ' Width 82 with the 90-pixel offset of the second box leaves an 8-pixel gap
                ' between the two boxes of a row.
                AC_SAAT.Width = 82
                AC_SAAT.Height = 23

                SALI_AC_SAAT_MTB(n) = AC_SAAT
                SALI_GROUPBOX.Controls.Add(AC_SAAT)

                Dim KAP_SAAT As New MaskedTextBox


                KAP_SAAT.Name = "SALISAAT" & n.ToString()
                KAP_SAAT.Mask = "00:00:00"
                ' In column three this box spans 440 + 90 = 530 to 612, just inside the 620-pixel
                ' group.
                KAP_SAAT.Location = New Point(textBoxX + 90, yPosition + 12)
                KAP_SAAT.Font = New Font("Microsoft Sans Serif", 13, FontStyle.Bold)
                KAP_SAAT.BackColor = Color.Violet
                KAP_SAAT.ForeColor = Color.Black
                KAP_SAAT.TextAlign = HorizontalAlignment.Center
                KAP_SAAT.Width = 82
                KAP_SAAT.Height = 23

                SALI_KAP_SAAT_MTB(n) = KAP_SAAT
                SALI_GROUPBOX.Controls.Add(KAP_SAAT)

                ' Each row advances 29 pixels (spacing 25 plus 4). The eighth row's boxes
                ' therefore sit at y 42 + 7 × 29 = 245 and end at 268, inside the group's
                ' 290-pixel height.
                yPosition += spacing + 4
            Next

            ' Moves to the next column, 205 pixels to the right. Number labels land at x 8, 213
            ' and 418, and first boxes at 30, 235 and 440.
            labelX = labelX + 205
            textBoxX = textBoxX + 205

            ' Each column starts again at the top row, while k moves on to the next block of eight
            ' numbers.
            yPosition = 30
            k = k + 8

        Next
    End Sub

    ''' <summary>
    ''' Builds the CARSAMBA group with the same geometry as SALI_DIZ. Its controls go into the
    ''' CARSAMBA_ arrays, and its header and row labels use the CRS_ and CARSAMBA name prefixes.
    ''' </summary>
    Private Sub CARSAMBA_DIZ()
        Dim gp As New GroupBox          'Her seferinde New GroupBox oluşturuluyor .
        gp.Text = "CARSAMBA"           'Başlığa ulaşmak için  
        gp.Location = New Point(8, 20)             'Pozisyon Veriyoruz .
        gp.Size = New Size(620, 290)
        CARSAMBA_GROUPBOX = gp
        Me.Controls.Add(gp)
        Dim i As Integer
        Dim lblX As Integer = 45
        Dim lblY As Integer = 20
        ' Resets the shared cursors so this grid starts at row 1 in the left column, whichever day
        ' method ran before.
        spacing = 25
        k = 1
        labelX = 10
        textBoxX = 30
        yPosition = 30


        For i = 1 To 3
            Dim lblACILIS As New Label
            lblACILIS.Text = "AÇILIŞ"
            lblACILIS.Name = "CRS_SAAT" + i.ToString()

            lblACILIS.Location = New Point(lblX, lblY)
            lblACILIS.AutoSize = True
            lblACILIS.ForeColor = Color.Black

            CARSAMBA_AC_SAAT_LBL(i) = lblACILIS
            CARSAMBA_GROUPBOX.Controls.Add(lblACILIS)
            ' After rounding to Integer, the headers land at 45, 252 and 459, as in the other
            ' days.
            lblX += 206.66666666666666
        Next


        lblX = 130
        For i = 1 To 3
            Dim lblKAPANIS As New Label
            lblKAPANIS.Text = "KAPANIŞ"
            lblKAPANIS.Name = "CRS_ANONS" + i.ToString()
            lblKAPANIS.Location = New Point(lblX, lblY)
            lblKAPANIS.AutoSize = True
            lblKAPANIS.ForeColor = Color.Black

            CARSAMBA_KAP_SAAT_LBL(i) = lblKAPANIS
            CARSAMBA_GROUPBOX.Controls.Add(lblKAPANIS)
            lblX += 203.33333333333334
        Next

        Dim t As Integer
        Dim n As Integer
        For t = 1 To 3
            ' The row numbers run 1 to 24 again, so row n occupies the same screen position in
            ' every day's grid and uses the same array index.
            For n = k To k + 7
                Dim lbl As New Label

                If n < 10 Then
                    lbl.Text = "0" & n.ToString()
                Else
                    lbl.Text = n.ToString()
                End If

                lbl.Name = "CARSAMBALABEL" & n.ToString()

                If n < 10 Then
                    lbl.Location = New Point(labelX - 2, yPosition + 20)
                End If

                If n >= 10 Then
                    lbl.Location = New Point(labelX - 2, yPosition + 20)
                End If

                lbl.AutoSize = True
                lbl.ForeColor = Color.Brown

                CARSAMBA_SIRA_LBL(n) = lbl
                CARSAMBA_GROUPBOX.Controls.Add(lbl)

                Dim AC_SAAT As New MaskedTextBox

                AC_SAAT.Name = "AC_SAAT" & n.ToString()
                AC_SAAT.Mask = "00:00:00"
                AC_SAAT.Location = New Point(textBoxX, yPosition + 12)
                AC_SAAT.Font = New Font("Microsoft Sans Serif", 13, FontStyle.Bold)
                AC_SAAT.BackColor = Color.Wheat
                AC_SAAT.ForeColor = Color.Navy
                AC_SAAT.TextAlign = HorizontalAlignment.Center
                AC_SAAT.Width = 82
                AC_SAAT.Height = 23

                CARSAMBA_AC_SAAT_MTB(n) = AC_SAAT
                CARSAMBA_GROUPBOX.Controls.Add(AC_SAAT)

                Dim KAP_SAAT As New MaskedTextBox


                ' Only this box and the row label carry the day name. The first box reuses
                ' "AC_SAAT" & n, as in the other days.
                KAP_SAAT.Name = "CARSAMBASAAT" & n.ToString()
                KAP_SAAT.Mask = "00:00:00"
                KAP_SAAT.Location = New Point(textBoxX + 90, yPosition + 12)
                KAP_SAAT.Font = New Font("Microsoft Sans Serif", 13, FontStyle.Bold)
                KAP_SAAT.BackColor = Color.Violet
                KAP_SAAT.ForeColor = Color.Black
                KAP_SAAT.TextAlign = HorizontalAlignment.Center
                KAP_SAAT.Width = 82
                KAP_SAAT.Height = 23

                CARSAMBA_KAP_SAAT_MTB(n) = KAP_SAAT
                CARSAMBA_GROUPBOX.Controls.Add(KAP_SAAT)

                ' The same 29-pixel row step keeps all eight rows inside the group's height.
                yPosition += spacing + 4
            Next

            labelX = labelX + 205
            textBoxX = textBoxX + 205

            yPosition = 30
            k = k + 8

        Next
    End Sub

    ''' <summary>
    ''' Builds the PERSEMBE group with the same layout. It stores controls in the PERSEMBE_ arrays
    ''' and uses the PRS_ and PERSEMBE name prefixes.
    ''' </summary>
    Private Sub PERSEMBE_DIZ()
        Dim gp As New GroupBox          'Her seferinde New GroupBox oluşturuluyor .
        gp.Text = "PERSEMBE"           'Başlığa ulaşmak için  
        ' This is the same point and size as every other day's group, so the groups are stacked in
        ' one rectangle on the form.
        gp.Location = New Point(8, 20)             'Pozisyon Veriyoruz .
        gp.Size = New Size(620, 290)
        PERSEMBE_GROUPBOX = gp
        Me.Controls.Add(gp)
        Dim i As Integer
        Dim lblX As Integer = 45
        Dim lblY As Integer = 20
        ' The cursors must be reset here, because the previous method left k at 25, labelX at 625
        ' and textBoxX at 645.
        spacing = 25
        k = 1
        labelX = 10
        textBoxX = 30
        yPosition = 30


        For i = 1 To 3
            Dim lblACILIS As New Label
            lblACILIS.Text = "AÇILIŞ"
            lblACILIS.Name = "PRS_SAAT" + i.ToString()

            lblACILIS.Location = New Point(lblX, lblY)
            lblACILIS.AutoSize = True
            lblACILIS.ForeColor = Color.Black

            PERSEMBE_AC_SAAT_LBL(i) = lblACILIS
            PERSEMBE_GROUPBOX.Controls.Add(lblACILIS)
            lblX += 206.66666666666666
        Next


        lblX = 130
        For i = 1 To 3
            Dim lblKAPANIS As New Label
            lblKAPANIS.Text = "KAPANIŞ"
            lblKAPANIS.Name = "PRS_ANONS" + i.ToString()
            lblKAPANIS.Location = New Point(lblX, lblY)
            lblKAPANIS.AutoSize = True
            lblKAPANIS.ForeColor = Color.Black

            PERSEMBE_KAP_SAAT_LBL(i) = lblKAPANIS
            PERSEMBE_GROUPBOX.Controls.Add(lblKAPANIS)
            lblX += 203.33333333333334
        Next

        Dim t As Integer
        Dim n As Integer
        For t = 1 To 3
            ' Columns hold rows 1-8, 9-16 and 17-24. After the last column, k ends at 25.
            For n = k To k + 7
                Dim lbl As New Label

                If n < 10 Then
                    lbl.Text = "0" & n.ToString()
                Else
                    lbl.Text = n.ToString()
                End If

                lbl.Name = "PERSEMBELABEL" & n.ToString()

                If n < 10 Then
                    lbl.Location = New Point(labelX - 2, yPosition + 20)
                End If

                If n >= 10 Then
                    lbl.Location = New Point(labelX - 2, yPosition + 20)
                End If

                lbl.AutoSize = True
                lbl.ForeColor = Color.Brown

                PERSEMBE_SIRA_LBL(n) = lbl
                PERSEMBE_GROUPBOX.Controls.Add(lbl)

                Dim AC_SAAT As New MaskedTextBox

                AC_SAAT.Name = "AC_SAAT" & n.ToString()
                AC_SAAT.Mask = "00:00:00"
                AC_SAAT.Location = New Point(textBoxX, yPosition + 12)
                AC_SAAT.Font = New Font("Microsoft Sans Serif", 13, FontStyle.Bold)
                AC_SAAT.BackColor = Color.Wheat
                AC_SAAT.ForeColor = Color.Navy
                AC_SAAT.TextAlign = HorizontalAlignment.Center
                AC_SAAT.Width = 82
                AC_SAAT.Height = 23

                PERSEMBE_AC_SAAT_MTB(n) = AC_SAAT
                PERSEMBE_GROUPBOX.Controls.Add(AC_SAAT)

                Dim KAP_SAAT As New MaskedTextBox


                ' This day-prefixed name is the second box's only difference from the other days'
                ' grids, apart from the array it is stored in.
                KAP_SAAT.Name = "PERSEMBESAAT" & n.ToString()
                KAP_SAAT.Mask = "00:00:00"
                KAP_SAAT.Location = New Point(textBoxX + 90, yPosition + 12)
                KAP_SAAT.Font = New Font("Microsoft Sans Serif", 13, FontStyle.Bold)
                KAP_SAAT.BackColor = Color.Violet
                KAP_SAAT.ForeColor = Color.Black
                KAP_SAAT.TextAlign = HorizontalAlignment.Center
                KAP_SAAT.Width = 82
                KAP_SAAT.Height = 23

                PERSEMBE_KAP_SAAT_MTB(n) = KAP_SAAT
                PERSEMBE_GROUPBOX.Controls.Add(KAP_SAAT)

                yPosition += spacing + 4
            Next

            labelX = labelX + 205
            textBoxX = textBoxX + 205

            ' Returning to y 30 lines up each column's first row with the header row above it.
            yPosition = 30
            k = k + 8

        Next
    End Sub

    ''' <summary>
    ''' Builds the CUMA group with the same layout, using the CUMA_ arrays and the C_ and CUMA name
    ''' prefixes.
    ''' </summary>
    Private Sub CUMA_DIZ()
        Dim gp As New GroupBox          'Her seferinde New GroupBox oluşturuluyor .
        gp.Text = "CUMA"           'Başlığa ulaşmak için  
        gp.Location = New Point(8, 20)             'Pozisyon Veriyoruz .
        gp.Size = New Size(620, 290)
        CUMA_GROUPBOX = gp
        Me.Controls.Add(gp)
        Dim i As Integer
        Dim lblX As Integer = 45
        Dim lblY As Integer = 20
        spacing = 25
        ' These are the same starting cursors as in every day method, so CUMA's grid matches the
        ' others control for control.
        k = 1
        labelX = 10
        textBoxX = 30
        yPosition = 30


        For i = 1 To 3
            Dim lblACILIS As New Label
            lblACILIS.Text = "AÇILIŞ"
            lblACILIS.Name = "C_SAAT" + i.ToString()

            lblACILIS.Location = New Point(lblX, lblY)
            lblACILIS.AutoSize = True
            lblACILIS.ForeColor = Color.Black

            CUMA_AC_SAAT_LBL(i) = lblACILIS
            CUMA_GROUPBOX.Controls.Add(lblACILIS)
            lblX += 206.66666666666666
        Next


        lblX = 130
        For i = 1 To 3
            Dim lblKAPANIS As New Label
            lblKAPANIS.Text = "KAPANIŞ"
            lblKAPANIS.Name = "C_ANONS" + i.ToString()
            lblKAPANIS.Location = New Point(lblX, lblY)
            lblKAPANIS.AutoSize = True
            lblKAPANIS.ForeColor = Color.Black

            CUMA_KAP_SAAT_LBL(i) = lblKAPANIS
            CUMA_GROUPBOX.Controls.Add(lblKAPANIS)
            ' The KAPANIŞ headers, after rounding, land at 130, 333 and 536.
            lblX += 203.33333333333334
        Next

        Dim t As Integer
        Dim n As Integer
        For t = 1 To 3
            ' Eight rows per column over three columns fill the indices 1 to 24 of each CUMA_
            ' array.
            For n = k To k + 7
                Dim lbl As New Label

                If n < 10 Then
                    lbl.Text = "0" & n.ToString()
                Else
                    lbl.Text = n.ToString()
                End If

                lbl.Name = "CUMALABEL" & n.ToString()

                If n < 10 Then
                    lbl.Location = New Point(labelX - 2, yPosition + 20)
                End If

                If n >= 10 Then
                    lbl.Location = New Point(labelX - 2, yPosition + 20)
                End If

                lbl.AutoSize = True
                lbl.ForeColor = Color.Brown

                CUMA_SIRA_LBL(n) = lbl
                CUMA_GROUPBOX.Controls.Add(lbl)

                Dim AC_SAAT As New MaskedTextBox

                AC_SAAT.Name = "AC_SAAT" & n.ToString()
                AC_SAAT.Mask = "00:00:00"
                AC_SAAT.Location = New Point(textBoxX, yPosition + 12)
                AC_SAAT.Font = New Font("Microsoft Sans Serif", 13, FontStyle.Bold)
                AC_SAAT.BackColor = Color.Wheat
                AC_SAAT.ForeColor = Color.Navy
                AC_SAAT.TextAlign = HorizontalAlignment.Center
                AC_SAAT.Width = 82
                AC_SAAT.Height = 23

                CUMA_AC_SAAT_MTB(n) = AC_SAAT
                CUMA_GROUPBOX.Controls.Add(AC_SAAT)

                Dim KAP_SAAT As New MaskedTextBox


                KAP_SAAT.Name = "CUMASAAT" & n.ToString()
                KAP_SAAT.Mask = "00:00:00"
                KAP_SAAT.Location = New Point(textBoxX + 90, yPosition + 12)
                KAP_SAAT.Font = New Font("Microsoft Sans Serif", 13, FontStyle.Bold)
                KAP_SAAT.BackColor = Color.Violet
                KAP_SAAT.ForeColor = Color.Black
                KAP_SAAT.TextAlign = HorizontalAlignment.Center
                KAP_SAAT.Width = 82
                KAP_SAAT.Height = 23

                CUMA_KAP_SAAT_MTB(n) = KAP_SAAT
                CUMA_GROUPBOX.Controls.Add(KAP_SAAT)

                ' Advances one row. The eighth row's boxes end at y 268, below the group's
                ' 290-pixel limit.
                yPosition += spacing + 4
            Next

            labelX = labelX + 205
            textBoxX = textBoxX + 205

            yPosition = 30
            k = k + 8

        Next
    End Sub


    ''' <summary>
    ''' Builds the CUMARTESI group with the same layout, using the CUMARTESI_ arrays and the CT_ and
    ''' CUMARTESI name prefixes.
    ''' </summary>
    Private Sub CUMARTESI_DIZ()
        Dim gp As New GroupBox          'Her seferinde New GroupBox oluşturuluyor .
        gp.Text = "CUMARTESI"           'Başlığa ulaşmak için  
        gp.Location = New Point(8, 20)             'Pozisyon Veriyoruz .
        gp.Size = New Size(620, 290)
        CUMARTESI_GROUPBOX = gp
        Me.Controls.Add(gp)
        Dim i As Integer
        Dim lblX As Integer = 45
        Dim lblY As Integer = 20
        spacing = 25
        ' Resets the shared cursors, so this method does not depend on the values another day
        ' method left behind.
        k = 1
        labelX = 10
        textBoxX = 30
        yPosition = 30


        For i = 1 To 3
            Dim lblACILIS As New Label
            lblACILIS.Text = "AÇILIŞ"
            lblACILIS.Name = "CT_SAAT" + i.ToString()

            lblACILIS.Location = New Point(lblX, lblY)
            lblACILIS.AutoSize = True
            lblACILIS.ForeColor = Color.Black

            CUMARTESI_AC_SAAT_LBL(i) = lblACILIS
            CUMARTESI_GROUPBOX.Controls.Add(lblACILIS)
            lblX += 206.66666666666666
        Next


        lblX = 130
        For i = 1 To 3
            Dim lblKAPANIS As New Label
            lblKAPANIS.Text = "KAPANIŞ"
            lblKAPANIS.Name = "CT_ANONS" + i.ToString()
            lblKAPANIS.Location = New Point(lblX, lblY)
            lblKAPANIS.AutoSize = True
            lblKAPANIS.ForeColor = Color.Black

            CUMARTESI_KAP_SAAT_LBL(i) = lblKAPANIS
            CUMARTESI_GROUPBOX.Controls.Add(lblKAPANIS)
            lblX += 203.33333333333334
        Next

        Dim t As Integer
        Dim n As Integer
        For t = 1 To 3
            ' Uses the same row numbering as the other days, so index n refers to the same grid
            ' cell in each of the five groups.
            For n = k To k + 7
                Dim lbl As New Label

                If n < 10 Then
                    lbl.Text = "0" & n.ToString()
                Else
                    lbl.Text = n.ToString()
                End If

                lbl.Name = "CUMARTESILABEL" & n.ToString()

                If n < 10 Then
                    lbl.Location = New Point(labelX - 2, yPosition + 20)
                End If

                If n >= 10 Then
                    lbl.Location = New Point(labelX - 2, yPosition + 20)
                End If

                lbl.AutoSize = True
                lbl.ForeColor = Color.Brown

                CUMARTESI_SIRA_LBL(n) = lbl
                CUMARTESI_GROUPBOX.Controls.Add(lbl)

                Dim AC_SAAT As New MaskedTextBox

                AC_SAAT.Name = "AC_SAAT" & n.ToString()
                AC_SAAT.Mask = "00:00:00"
                AC_SAAT.Location = New Point(textBoxX, yPosition + 12)
                AC_SAAT.Font = New Font("Microsoft Sans Serif", 13, FontStyle.Bold)
                AC_SAAT.BackColor = Color.Wheat
                AC_SAAT.ForeColor = Color.Navy
                AC_SAAT.TextAlign = HorizontalAlignment.Center
                AC_SAAT.Width = 82
                AC_SAAT.Height = 23

                CUMARTESI_AC_SAAT_MTB(n) = AC_SAAT
                CUMARTESI_GROUPBOX.Controls.Add(AC_SAAT)

                Dim KAP_SAAT As New MaskedTextBox


                ' Only this box carries the day name. The first box of the row shares its name
                ' with the other days' first boxes.
                KAP_SAAT.Name = "CUMARTESISAAT" & n.ToString()
                KAP_SAAT.Mask = "00:00:00"
                KAP_SAAT.Location = New Point(textBoxX + 90, yPosition + 12)
                KAP_SAAT.Font = New Font("Microsoft Sans Serif", 13, FontStyle.Bold)
                KAP_SAAT.BackColor = Color.Violet
                KAP_SAAT.ForeColor = Color.Black
                KAP_SAAT.TextAlign = HorizontalAlignment.Center
                KAP_SAAT.Width = 82
                KAP_SAAT.Height = 23

                CUMARTESI_KAP_SAAT_MTB(n) = KAP_SAAT
                CUMARTESI_GROUPBOX.Controls.Add(KAP_SAAT)

                yPosition += spacing + 4
            Next

            labelX = labelX + 205
            textBoxX = textBoxX + 205

            yPosition = 30
            ' After the last column, k is 25, labelX 625 and textBoxX 645. The next day method
            ' resets these values before using them.
            k = k + 8

        Next
    End Sub
End Class
