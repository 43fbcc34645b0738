Imports System.Globalization
Imports System.IO.Ports

Public Class FormTests

    <Fact>
    Public Sub Start_ShowsMondayFromItsFile()
        ' Monday's file has two pairs and count 2; the other days' files are empty.
        Using form = OpenForm({"07:30:15-08:00:00", "12:00:00-13:30:59"}, 2)
            Assert.True(form.PAZARTESI_GROUPBOX.Visible)
            ' At start only Monday's panel and count list are live; each other day's panel is
            ' hidden and its list disabled.
            For Each day In GUNLER.Skip(1)
                Assert.False(Field(Of GroupBox)(form, day & "_GROUPBOX").Visible, day)
                Assert.False(Combo(form, day).Enabled, day)
            Next
            Assert.True(Combo(form, "PAZARTESI").Enabled)
            Assert.Equal(2, Combo(form, "PAZARTESI").SelectedIndex)
            Assert.Equal("07:30:15", form.PAZARTESI_AC_SAAT_MTB(1).Text)
            Assert.Equal("13:30:59", form.PAZARTESI_KAP_SAAT_MTB(2).Text)
            ' Row labels are numbered with two digits.
            Assert.Equal("01", form.PAZARTESI_SIRA_LBL(1).Text)
            ' With count 2, rows 3 to 24 are hidden in all three columns.
            For row = 1 To 24
                Assert.Equal(row <= 2, form.PAZARTESI_AC_SAAT_MTB(row).Visible)
                Assert.Equal(row <= 2, form.PAZARTESI_KAP_SAAT_MTB(row).Visible)
                Assert.Equal(row <= 2, form.PAZARTESI_SIRA_LBL(row).Visible)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Start_WithoutDayFiles_StillShowsMondayOnly()
        DeleteDayFiles()
        ' Form1 is made directly because OpenForm would write the day files again.
        Using form As New Form1()
            form.Show()
            Pump(200)
            Assert.True(form.PAZARTESI_GROUPBOX.Visible)
            Assert.True(Combo(form, "PAZARTESI").Enabled)
            Assert.False(form.SALI_GROUPBOX.Visible Or Combo(form, "SALI").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DayButton_SavesTheOtherDaysAndShowsOnlyItsOwn()
        Using form = OpenForm()
            form.PAZARTESI_AC_SAAT_MTB(1).Text = "06:45:00"
            Click(form, "SALI_BT")
            ' Clicking another day's button saved Monday, so the typed opening time is at index 0
            ' of its file.
            Assert.Equal("06:45:00", ReadDay("PAZARTESI")(0))
            For Each day In GUNLER
                Assert.Equal(day = "SALI", Field(Of GroupBox)(form, day & "_GROUPBOX").Visible)
                Assert.Equal(day = "SALI", Combo(form, day).Enabled)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CountLists_ShowAsManyRowsAndHeadersAsChosen()
        Using form = OpenForm()
            For Each day In GUNLER
                Click(form, day & "_BT")
                Dim acilis = Field(Of MaskedTextBox())(form, day & "_AC_SAAT_MTB")
                Dim kapanis = Field(Of MaskedTextBox())(form, day & "_KAP_SAAT_MTB")
                Dim headers = Field(Of Label())(form, day & "_AC_SAAT_LBL")
                ' With 10 rows, header labels 1 and 2 show and label 3 stays hidden; count 0 then
                ' hides every box and both headers.
                Combo(form, day).SelectedIndex = 10
                For row = 1 To 24
                    Assert.Equal(row <= 10, acilis(row).Visible)
                    Assert.Equal(row <= 10, kapanis(row).Visible)
                Next
                Assert.True(headers(1).Visible And headers(2).Visible, day)
                Assert.False(headers(3).Visible, day)
                Combo(form, day).SelectedIndex = 0
                Assert.False(acilis.Skip(1).Take(24).Any(Function(box) box.Visible), day)
                Assert.False(headers(1).Visible Or headers(2).Visible, day)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Clock_ShowsTodaysDateAndTurkishDayName()
        Using form = OpenForm()
            ' The wait gives the form's clock time to fill the day and date boxes.
            Pump(500)
            Dim today = DateTime.Today
            Assert.Equal(New CultureInfo("tr-TR").DateTimeFormat.GetDayName(today.DayOfWeek), Find(Of TextBox)(form, "GUN_TEXT").Text)
            ' The date is day, month and four-digit year joined by colons, not dots.
            Assert.Equal(today.Day.ToString("00") & ":" & today.Month.ToString("00") & ":" & today.Year, Find(Of TextBox)(form, "TARIH_TEXT").Text)
        End Using
    End Sub

    <Fact>
    Public Sub PortList_ListsTheSerialPortsWhenOpened()
        Using form = OpenForm()
            Dim list = Find(Of ComboBox)(form, "COMPORT")
            ' Emptying the list first proves that opening the drop-down fills it again.
            list.Items.Clear()
            list.DroppedDown = True
            list.DroppedDown = False
            Assert.Equal(SerialPort.GetPortNames(), list.Items.Cast(Of String)())
            ' The list is not empty because the port made by the stub script is present.
            Assert.NotEmpty(list.Items)
        End Using
    End Sub
End Class
