''' <summary>
''' The form's jobs under Xvfb, with the queues MDX-20 and MDX-40 from stubs/setup.sh.
''' </summary>
Public Class MainformTests
    'stubs/mdx が受け取ったジョブを書き出す場所
    Private Const Device As String = "/tmp/mdx/"

    Private Shared Function Loaded() As mainform
        Dim f As New mainform
        ' Show raises the form's Load event, so its startup code runs before any assertion.
        f.Show()
        Return f
    End Function

    'CUPS がジョブを出力機へ渡し終えるまで待ち、受け取ったバイト列を返す
    Private Shared Function Received(ByVal Queue As String, ByVal Expected As Byte()) As Byte()
        ' The loop polls every 200 ms for up to 30 s. After a timeout it still returns what is
        ' there, so the assertion shows the mismatch. If the file never appeared, ReadAllBytes
        ' throws.
        Dim Limit As Date = Now.AddSeconds(30)
        Do Until (System.IO.File.Exists(Device & Queue) AndAlso _
                System.IO.File.ReadAllBytes(Device & Queue).Length >= Expected.Length) OrElse Now > Limit
            System.Threading.Thread.Sleep(200)
        Loop
        Return System.IO.File.ReadAllBytes(Device & Queue)
    End Function

    <Fact>
    Public Sub StartListsPrintersAndChecksMdx20()
        Using f As mainform = Loaded()
            Assert.True(f.MDX20.Checked)
            Assert.Contains("MDX-20", f.ListBox1.Items.Cast(Of String)())
            Assert.Contains("MDX-40", f.ListBox1.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub ChkMtypeGives40OnlyForMdx40()
        Using f As mainform = Loaded()
            Assert.Equal(20, f.ChkMtype())
            f.MDX40.Checked = True
            Assert.Equal(40, f.ChkMtype())
            f.MDX40.Checked = False
            Assert.Equal(20, f.ChkMtype())
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingPrinterShowsItsName()
        Using f As mainform = Loaded()
            f.ListBox1.SelectedItem = "MDX-40"
            Assert.Equal("MDX-40", f.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CommandGoesRawToChosenPrinter()
        Using f As mainform = Loaded()
            ' Removing earlier output keeps a previous job's bytes from satisfying Received.
            ' File.Delete does not throw when the file is absent.
            System.IO.File.Delete(Device & "MDX-20")
            f.ListBox1.SelectedItem = "MDX-20"
            f.TextBox2.Text = "IN;PA;" & vbCrLf & "PU100,200;"
            ' ASCII bytes match what SendStringToPrinter produces, because this text contains only
            ' ASCII characters.
            Dim Command As Byte() = System.Text.Encoding.ASCII.GetBytes(f.TextBox2.Text)
            f.Button2.PerformClick()
            Assert.Equal(Command, Received("MDX-20", Command))
        End Using
    End Sub

    <Fact>
    Public Sub FileGoesRawToChosenPrinter()
        Using f As mainform = Loaded()
            System.IO.File.Delete(Device & "MDX-40")
            Dim Job As String = System.IO.Path.GetTempFileName()
            ' NUL, CR/LF and the bytes 128 and 255 would reveal any text translation on the way to
            ' the device.
            Dim Bytes As Byte() = {0, 1, 13, 10, 59, 128, 255}
            System.IO.File.WriteAllBytes(Job, Bytes)
            f.ListBox1.SelectedItem = "MDX-40"
            RawPrinterHelper.SendFileToPrinter(f.ListBox1.Text, Job)
            Assert.Equal(Bytes, Received("MDX-40", Bytes))
        End Using
    End Sub

    <Fact>
    Public Sub UnknownPrinterGetsNothing()
        ' OpenPrinter fails for an unknown name, so nothing is started and the result stays False.
        Assert.False(RawPrinterHelper.SendStringToPrinter("NoSuchPrinter", "IN;"))
    End Sub

    'Button3_Click と同じ呼び出し
    Private Shared Function Drill(ByVal f As mainform) As String
        Dim FileName As String = System.IO.Path.GetTempFileName()
        ' The text values are converted implicitly to the Integer and Double parameters. z1 is
        ' negated, so a depth typed as positive becomes the negative plunge depth.
        XYD.ArrayDrill(f.ChkMtype(), f.m.Text, f.n.Text, f.x.Text, f.y.Text, f.x1.Text, f.y1.Text, FileName, f.rpm.Text, f.z1.Text * -1, f.z2.Text, f.vz.Text)
        Return System.IO.File.ReadAllText(FileName)
    End Function

    Private Shared Function Grid() As mainform
        Dim f As mainform = Loaded()
        f.m.Text = "2" : f.n.Text = "3" : f.x.Text = "2.54" : f.y.Text = "5"
        f.x1.Text = "10" : f.y1.Text = "20" : f.z1.Text = "1.5" : f.vz.Text = "2"
        Return f
    End Function

    <Fact>
    Public Sub DrillPlungesOnceAtEachGridPoint()
        Using f As mainform = Grid()
            ' With Res 40, columns map to 10*40=400 and 12.54*40=501.6, which CInt rounds to 502.
            ' Rows map to 20, 25 and 30 mm, giving 800, 1000 and 1200. The j loop is outer, so
            ' holes are drilled row by row.
            Dim Plunges As String() = Drill(f).Split({vbCrLf}, StringSplitOptions.None).Where(Function(l) l.StartsWith("PD")).ToArray()
            Assert.Equal({"PD400,800;", "PD502,800;", "PD400,1000;", "PD502,1000;", "PD400,1200;", "PD502,1200;"}, Plunges)
        End Using
    End Sub

    <Fact>
    Public Sub DrillUsesMachineStepsAndSettings()
        Using f As mainform = Grid()
            Dim Mdx20 As String = Drill(f)
            f.MDX40.Checked = True
            Dim Mdx40 As String = Drill(f)
            ' rpm and z2 keep the form's own values, which these expected strings show as 6500 and
            ' 1. Depth gives -1.5*40=-60 on the MDX-20 and -1.5*100=-150 on the MDX-40.
            Assert.StartsWith("IN;" & vbCrLf & "PA;" & vbCrLf & "!VZ2;" & vbCrLf & "!RC6500;" & vbCrLf & "!PZ-60,40;" & vbCrLf & "!MC1;" & vbCrLf & "PU400,800;" & vbCrLf & "PD400,800;" & vbCrLf & "PU400,800;", Mdx20)
            Assert.StartsWith("IN;" & vbCrLf & "PA;" & vbCrLf & "!VZ2;" & vbCrLf & "!RC6500;" & vbCrLf & "!PZ-150,100;" & vbCrLf & "!MC1;" & vbCrLf & "PU1000,2000;" & vbCrLf & "PD1000,2000;", Mdx40)
            ' The last hole on the MDX-40 is (10+2.54, 20+2*5) mm, which becomes 1254,3000 at 100
            ' steps per mm.
            Assert.EndsWith("PU1254,3000;" & vbCrLf & "!MC0;" & vbCrLf, Mdx40)
        End Using
    End Sub
End Class
