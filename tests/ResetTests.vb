''' <summary>
''' Checks that the reset button clears all seven days at once: after boxes and counts are changed
''' on every day and the files deleted, the click must show no message, write each file as 48 zero
''' times and count 24, and leave all 24 rows zero and visible.
''' </summary>
Public Class ResetTests

    <Fact>
    Public Sub Reset_ClearsAllSevenDaysOnScreenAndInTheirFiles()
        Using form = OpenForm({"07:30:15-08:00:00"}, 1)
            For Each day In GUNLER
                Field(Of MaskedTextBox())(form, day & "_AC_SAAT_MTB")(5).Text = "11:22:33"
                Field(Of MaskedTextBox())(form, day & "_KAP_SAAT_MTB")(24).Text = "12:34:56"
                Combo(form, day).SelectedIndex = 3
            Next
            ' With the files deleted, their contents afterwards come only from the reset.
            DeleteDayFiles()
            Assert.Empty(Messages(AddressOf Find(Of Button)(form, "SIFIRLA_BT").PerformClick))

            For Each day In GUNLER
                Assert.Equal(Enumerable.Repeat(BOS, 48).Concat({"24"}), ReadDay(day))
                Assert.Equal(24, Combo(form, day).SelectedIndex)
            Next
            For Each day In GUNLER
                Click(form, day & "_BT")
                For Each part In {"_AC_SAAT_MTB", "_KAP_SAAT_MTB"}
                    Dim boxes = Field(Of MaskedTextBox())(form, day & part).Skip(1).Take(24)
                    Assert.All(boxes, Sub(box) Assert.Equal(BOS, box.Text))
                    Assert.All(boxes, Sub(box) Assert.True(box.Visible))
                Next
                Assert.True(Field(Of Label())(form, day & "_AC_SAAT_LBL")(3).Visible, day)
            Next
        End Using
    End Sub
End Class
