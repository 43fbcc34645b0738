Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the real Form1 the way the program does, with the seven day files in the program's folder.
''' </summary>
Public Module Program

    Public ReadOnly GUNLER As String() = {"PAZARTESI", "SALI", "CARSAMBA", "PERSEMBE", "CUMA", "CUMARTESI", "PAZAR"}
    Public ReadOnly BOS As String = "00:00:00"

    Public Function DayFile(ByVal day As String) As String
        Return Path.Combine(Application.StartupPath, "AC_KAPA_KAYITLAR", day & ".txt")
    End Function

    ''' <summary>Writes a day file as the program's KAYDET routines do: 24 opening times, 24 closing times, the count.</summary>
    Public Sub WriteDay(ByVal day As String, ByVal count As Integer, ByVal ParamArray pairs As String())
        Dim acilis(23), kapanis(23) As String
        For i = 0 To 23
            acilis(i) = BOS : kapanis(i) = BOS
        Next
        For i = 0 To pairs.Length - 1
            acilis(i) = pairs(i).Split("-"c)(0) : kapanis(i) = pairs(i).Split("-"c)(1)
        Next
        Directory.CreateDirectory(Path.GetDirectoryName(DayFile(day)))
        Dim lines = acilis.Concat(kapanis).Select(Function(t) """" & t & """").Concat({count.ToString()})
        File.WriteAllText(DayFile(day), String.Join(vbCrLf, lines) & vbCrLf)
    End Sub

    ''' <summary>The file's lines in the same layout, times without quotes.</summary>
    Public Function ReadDay(ByVal day As String) As String()
        Return File.ReadAllLines(DayFile(day)).Select(Function(l) l.Trim(""""c)).ToArray()
    End Function

    Public Function OpenForm(Optional ByVal monday As String() = Nothing, Optional ByVal mondayCount As Integer = 0) As Form1
        For Each day In GUNLER
            WriteDay(day, 0)
        Next
        If monday IsNot Nothing Then WriteDay("PAZARTESI", mondayCount, monday)
        Dim form As New Form1()
        form.Show()
        Pump(200)
        Return form
    End Function

    Public Sub DeleteDayFiles()
        For Each day In GUNLER
            File.Delete(DayFile(day))
        Next
    End Sub

    Public Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Public Sub Click(ByVal form As Form, ByVal button As String)
        Find(Of Button)(form, button).PerformClick()
    End Sub

    Public Function Combo(ByVal form As Form, ByVal day As String) As ComboBox
        Return Find(Of ComboBox)(form, day & "_AC_KAPA_ADET")
    End Function

    ''' <summary>A day's panel, boxes or labels, as the DIZ routines keep them in the form's fields.</summary>
    Public Function Field(Of T)(ByVal form As Form1, ByVal name As String) As T
        Return DirectCast(GetType(Form1).GetField(name).GetValue(form), T)
    End Function

    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

    ''' <summary>Runs the action and returns the captions of the message boxes it showed, closing each.</summary>
    Public Function Messages(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim closer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each open In Application.OpenForms.Cast(Of Form)().ToList()
                                        If Not TypeOf open Is Form1 Then
                                            seen.Add(open.Text)
                                            open.Close()
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
            Pump(300)
        Finally
            closer.Dispose()
        End Try
        Return seen
    End Function
End Module
