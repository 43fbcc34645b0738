Imports System.IO.Ports

Public Class DeviceTests

    Private Shared ReadOnly EMPTY_ROWS As String = String.Concat(Enumerable.Repeat(" 00:00:00-00:00:00", 24))

    ''' <summary>Clicks the day's button as a user would, then chooses the count and types the pairs.</summary>
    Private Shared Sub TypeDay(ByVal form As Form1, ByVal day As String, ByVal count As Integer, ByVal ParamArray pairs As String())
        ' The day's button is clicked first so its panel is the one shown before its count and
        ' boxes are set.
        Click(form, day & "_BT")
        Combo(form, day).SelectedIndex = count
        For row = 1 To 24
            ' Rows past the given pairs get 00:00:00 on both sides, so nothing typed earlier
            ' survives; two pairs leave rows 3 to 24 zero.
            Dim pair = If(row <= pairs.Length, pairs(row - 1), BOS & "-" & BOS).Split("-"c)
            Field(Of MaskedTextBox())(form, day & "_AC_SAAT_MTB")(row).Text = pair(0)
            Field(Of MaskedTextBox())(form, day & "_KAP_SAAT_MTB")(row).Text = pair(1)
        Next
    End Sub

    ''' <summary>A different week for each day: day d has d + 1 pairs, the last at row 24.</summary>
    Private Shared Function Week(ByVal d As Integer) As String()
        Dim pairs = Enumerable.Repeat(BOS & "-" & BOS, 24).ToArray()
        ' For d = 6 this is "06:16:26-17:53:58"; every d from 0 to 6 keeps hours within 0 to 23,
        ' so each day differs yet stays in range.
        pairs(0) = String.Format("{0:00}:{1:00}:{2:00}-{3:00}:{4:00}:{5:00}", d, 10 + d, 20 + d, 23 - d, 59 - d, 58)
        ' For d = 6 this is "23:59:59-00:00:23", so the last row of a day carries values too.
        pairs(23) = String.Format("{0:00}:59:59-00:00:{0:00}", 17 + d)
        Return pairs
    End Function

    <Fact>
    Public Sub Send_DeliversTheWeekAndTheClockToTheDevice()
        Using device As New Device(), form = OpenForm()
            TypeDay(form, "PAZARTESI", 2, "07:30:15-08:00:00", "12:00:00-13:30:59")
            TypeDay(form, "PAZAR", 24, Week(6))
            For Each day In GUNLER
                ' A box whose digits were deleted sends its missing digits as 0.
                Field(Of MaskedTextBox())(form, day & "_KAP_SAAT_MTB")(23).Text = ""
            Next
            ' The files are removed so their presence afterwards shows that sending saved all
            ' seven days.
            DeleteDayFiles()
            Assert.Equal({" YUKLEME "}, Messages(AddressOf Find(Of Button)(form, "GONDER_BUTON").PerformClick))

            ' Monday arrives with count 2, its two pairs, then 22 zero pairs; its emptied closing
            ' box in row 23 comes through as zeros.
            Assert.Equal("PAZARTESI 2 07:30:15-08:00:00 12:00:00-13:30:59" & String.Concat(Enumerable.Repeat(" 00:00:00-00:00:00", 22)), device.Line("PAZARTESI"))
            ' Days never typed keep the count 0 and the zero times that OpenForm wrote to their
            ' files.
            For Each day In {"SALI", "CARSAMBA", "PERSEMBE", "CUMA", "CUMARTESI"}
                Assert.Equal(day & " 0" & EMPTY_ROWS, device.Line(day))
            Next
            ' The device prints a space before each pair, so joining Week(6) with spaces gives the
            ' same text.
            Assert.Equal("PAZAR 24 " & String.Join(" ", Week(6)), device.Line("PAZAR"))
            ' The line splits into "SAAT", the time, "GUN", the weekday number, "TARIH" and the
            ' date.
            Dim clock = device.Line("SAAT").Split(" "c)
            ' The weekday is .NET's number, with Sunday as 0, and the date is day.month.four-digit
            ' year.
            Assert.Equal({"GUN", CInt(DateTime.Today.DayOfWeek).ToString(), "TARIH", DateTime.Today.ToString("dd.MM.yyyy")}, clock.Skip(2))
            ' The clock frame must carry the computer's time at sending: not later than now and at
            ' most 30 s behind.
            Assert.InRange((DateTime.Now - DateTime.Today.Add(TimeSpan.Parse(clock(1)))).TotalSeconds, 0, 30)

            ' Index 48 of the file holds the count, after 24 opening and 24 closing times.
            Assert.Equal({"07:30:15", "12:00:00", BOS}, ReadDay("PAZARTESI").Take(3))
            Assert.Equal("2", ReadDay("PAZARTESI")(48))
            For Each day In GUNLER
                Assert.True(File.Exists(DayFile(day)), day)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Read_BringsBackTheWeekTheDeviceHolds()
        Using device As New Device(), form = OpenForm()
            For d = 0 To 6
                ' Counts 3d + 1 give 1, 4, 7 up to 19, so every day has its own count.
                TypeDay(form, GUNLER(d), 3 * d + 1, Week(d))
            Next
            Assert.Equal({" YUKLEME "}, Messages(AddressOf Find(Of Button)(form, "GONDER_BUTON").PerformClick))
            For Each day In GUNLER
                ' Every day is overwritten with zero times and count 5, so only the read can bring
                ' back the values checked below.
                TypeDay(form, day, 5)
            Next
            ' Deleting the files makes the files checked below come from the read alone.
            DeleteDayFiles()
            Assert.Equal({" OKUMA "}, Messages(AddressOf Find(Of Button)(form, "OKU_BUTON").PerformClick))

            For d = 0 To 6
                Dim day = GUNLER(d)
                Dim file = ReadDay(day)
                Assert.Equal((3 * d + 1).ToString(), file(48))
                Assert.Equal(3 * d + 1, Combo(form, day).SelectedIndex)
                ' Showing the day's panel makes Visible depend on the count rather than on a
                ' hidden panel.
                Click(form, day & "_BT")
                For row = 1 To 24
                    Dim pair = Week(d)(row - 1).Split("-"c)
                    Dim acilis = Field(Of MaskedTextBox())(form, day & "_AC_SAAT_MTB")(row)
                    Assert.Equal(pair(0), acilis.Text)
                    Assert.Equal(pair(1), Field(Of MaskedTextBox())(form, day & "_KAP_SAAT_MTB")(row).Text)
                    Assert.Equal({pair(0), pair(1)}, {file(row - 1), file(row + 23)})
                    ' Only the first count rows show; d = 2 has count 7, so rows 1 to 7.
                    Assert.Equal(row <= 3 * d + 1, acilis.Visible)
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Send_StopsAtATimeOutOfRangeBeforeThePort()
        Using form = OpenForm(), deviceEnd As New SerialPort(Device.DEVICE_END, 9600)
            deviceEnd.Open()
            Pump(200)
            ' Anything that arrived before the click is dropped, so the last check counts only
            ' bytes from the send.
            deviceEnd.DiscardInBuffer()
            ' Hour 25 is set in Tuesday's third closing box without showing that day.
            form.SALI_KAP_SAAT_MTB(3).Text = "25:00:00"
            Assert.Equal({"Aralık Hatası"}, Messages(AddressOf Find(Of Button)(form, "GONDER_BUTON").PerformClick))
            ' Nothing reached the port, so the range check stops the send before any byte is
            ' written.
            Assert.Equal(0, deviceEnd.BytesToRead)
        End Using
    End Sub

    <Fact>
    Public Sub Send_And_Read_ReportADeviceThatDoesNotAnswer()
        Using form = OpenForm(), deviceEnd As New SerialPort(Device.DEVICE_END, 9600)
            deviceEnd.Open()
            Assert.Equal({"BAGLANTI HATA"}, Messages(AddressOf Find(Of Button)(form, "GONDER_BUTON").PerformClick))
            Assert.Equal({"TIME OUT"}, Messages(AddressOf Find(Of Button)(form, "OKU_BUTON").PerformClick))
            ' Bytes did reach the device end, so the errors come from the missing answer, not from
            ' a port that failed to open.
            Assert.True(deviceEnd.BytesToRead > 0)
        End Using
    End Sub

    <Fact>
    Public Sub Read_FromAnErasedDevice_KeepsTheBoxes()
        Using device As New Device(), form = OpenForm({"07:30:15-08:00:00"}, 1)
            Assert.Equal({"UYARI"}, Messages(AddressOf Find(Of Button)(form, "OKU_BUTON").PerformClick))
            Assert.Equal("07:30:15", form.PAZARTESI_AC_SAAT_MTB(1).Text)
            Assert.Equal(1, Combo(form, "PAZARTESI").SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub Send_And_Read_WithoutAUsablePort_ReportAnError()
        Const HIDDEN As String = "/dev/hidden-port"
        ' Moving the port away makes both buttons report the port error.
        File.Move(Device.PORT, HIDDEN)
        Try
            Using form = OpenForm()
                Assert.Equal({"Comport Hata"}, Messages(AddressOf Find(Of Button)(form, "GONDER_BUTON").PerformClick))
                Assert.Equal({"Comport Hata"}, Messages(AddressOf Find(Of Button)(form, "OKU_BUTON").PerformClick))
                ' The port is listed, but the device behind it is gone, so it cannot be opened.
                Process.Start("ln", "-s /dev/pts/unplugged " & Device.PORT).WaitForExit()
                Assert.Equal({"TIME OUT"}, Messages(AddressOf Find(Of Button)(form, "GONDER_BUTON").PerformClick))
                Assert.Equal({"TIME OUT"}, Messages(AddressOf Find(Of Button)(form, "OKU_BUTON").PerformClick))
            End Using
        Finally
            ' The symlink is removed and the real port put back, so later tests find it.
            File.Delete(Device.PORT)
            File.Move(HIDDEN, Device.PORT)
        End Try
    End Sub
End Class
