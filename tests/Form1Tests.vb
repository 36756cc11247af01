' Each test lays out a sample disc with stubs/sample-disc.sh, starts Form1 in its Start folder,
' raises the Click of a real control and reads the log that the disc's stand-ins write.
Public Class Form1Tests
    Implements IDisposable
    ''' <summary>
    ''' A fresh random folder under the temp directory; the constructor fills it and Dispose removes
    ''' it, so each test instance gets its own disc and its own log.
    ''' </summary>
    Private ReadOnly Disc As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Dim script = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/sample-disc.sh")
        ' The script is found four folders above the test output directory, and the test waits for
        ' it to exit because the next line needs the Start folder it creates.
        Process.Start(New ProcessStartInfo("sh", """" & script & """ " & Disc) With {.UseShellExecute = False}).WaitForExit()
        ' Form1 runs with Start as the current directory, which is why every expected path below
        ' begins with the disc folder followed by /Start or goes one level above it.
        Directory.SetCurrentDirectory(Path.Combine(Disc, "Start"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Recursive delete removes the log with the rest of the disc.
        Directory.Delete(Disc, True)
    End Sub

    Private Shared Sub Click(control As Control, Optional e As EventArgs = Nothing)
        ' OnClick is protected, so it is reached by reflection; this runs the control's Click
        ' handlers without showing the form or moving the mouse, and a missing e becomes
        ' EventArgs.Empty.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>The log's lines, once it has count of them or the seconds have passed.</summary>
    Private Function LogLines(count As Integer, seconds As Integer) As String()
        ' Polls every 100 ms; a missing log counts as no lines, and after the deadline the lines
        ' so far are returned even if fewer than count, so LogLines(0, 0) returns at once.
        Dim log = Path.Combine(Disc, "log")
        Dim deadline = Date.Now.AddSeconds(seconds)
        Do
            Dim lines = If(File.Exists(log), File.ReadAllLines(log), New String() {})
            If lines.Length >= count OrElse Date.Now > deadline Then Return lines
            Thread.Sleep(100)
        Loop
    End Function

    ''' <summary>Clicks the control and returns the log line of what the click started.</summary>
    Private Function Opened(control As Control, Optional e As EventArgs = Nothing) As String
        ' Example: with 2 lines already logged, the click must add a third within 10 seconds and
        ' lines(2) is returned; if nothing arrives the result is "".
        Dim before = LogLines(0, 0).Length
        Click(control, e)
        Dim lines = LogLines(before + 1, 10)
        Return If(lines.Length > before, lines(before).TrimEnd(), "")
    End Function

    ''' <summary>What the label opens in German, then after the English flag, then after the French flag.</summary>
    Private Function OpenedByLanguage(label As Label) As String()
        ' The order matters: the first result assumes the form still shows German, PictureBox3
        ' then switches to English and PictureBox5 to French, as FlagsSwitchLanguage checks.
        Dim f = CType(label.FindForm(), Form1)
        Dim german = Opened(label)
        Click(f.PictureBox3)
        Dim english = Opened(label)
        Click(f.PictureBox5)
        Return {german, english, Opened(label)}
    End Function

    Private Shared Function Texts(f As Form1) As String()
        Return {f.LableTreiber_installieren.Text, f.LabelPfuschinstallieren.Text, f.LabelZCS.Text,
                f.LabelZSP.Text, f.LabelULFAnleitung.Text, f.LabelPFuSchAnleitung.Text}
    End Function

    ''' <summary>
    ''' Expected at start and again after PictureBox2 is clicked.
    ''' </summary>
    Private Shared ReadOnly German As String() = {"Treiber installieren", "P.F.u.Sch. installieren", "ZCS installieren",
        "ZSP installieren", "MXULF Betriebsanleitung", "P.F.u.Sch. Installationsanleitung"}

    <Fact>
    Public Sub StartShowsGermanTexts()
        Using f As New Form1
            f.Show()
            Assert.Equal(German, Texts(f))
        End Using
    End Sub

    <Fact>
    Public Sub FlagsSwitchLanguage()
        Using f As New Form1
            Click(f.PictureBox3)
            Assert.Equal({"install Driver", "install P.F.u.Sch.", "install ZCS", "install ZSP",
                          "MXULF User guide", "P.F.u.Sch.  installation guide"}, Texts(f))
            Click(f.PictureBox5)
            Assert.Equal({"Installation du pilote", "Installation de P.F.u.Sch", "Installation ZCS", "Installation ZSP",
                          "Manuel MXULF", "Manuel d’installation de P.F.u.Sch"}, Texts(f))
            Click(f.PictureBox2)
            Assert.Equal(German, Texts(f))
        End Using
    End Sub

    <Fact>
    Public Sub DriverLabelStartsInstallerWithInf()
        Using f As New Form1
            Dim line = Opened(f.LableTreiber_installieren)
            ' A log line holds the started program's path, then its arguments, the first being the
            ' Start folder.
            Assert.StartsWith(Disc & "/Start/Drivers/Installer.exe " & Disc & "/Start", line)
            Assert.EndsWith("TALROTO_Interface.inf", line)
        End Using
    End Sub

    <Fact>
    Public Sub PFuSchSetupFollowsFlag()
        Using f As New Form1
            Assert.Equal({Disc & "/Start/PFuSch/GERMAN/setup.exe", Disc & "/Start/PFuSch/ENGLISH/setup.exe", Disc & "/Start/PFuSch/FRENCH/setup.exe"},
                         OpenedByLanguage(f.LabelPfuschinstallieren))
        End Using
    End Sub

    <Fact>
    Public Sub ZSPLabelStartsSetupAboveStart()
        Using f As New Form1
            Assert.Equal(Disc & "/ZSP/ZSP_Setup.exe", Opened(f.LabelZSP))
        End Using
    End Sub

    <Fact>
    Public Sub ZCSLabelStartsSetupAboveStart()
        Using f As New Form1
            Assert.Equal(Disc & "/ZCS/zcs_Setup.exe", Opened(f.LabelZCS))
        End Using
    End Sub

    <Fact>
    Public Sub ULFGuideFollowsFlag()
        Using f As New Form1
            Assert.Equal({Disc & "/Start/MXULF.pdf", Disc & "/Start/MXULF_E.pdf", Disc & "/Start/MXULF_FR.pdf"},
                         OpenedByLanguage(f.LabelULFAnleitung))
        End Using
    End Sub

    <Fact>
    Public Sub PFuSchGuideIsGermanOrEnglish()
        Using f As New Form1
            ' The French result repeats the English guide.
            Assert.Equal({Disc & "/PFuSch/Installationsanleitung_MXULF.pdf", Disc & "/PFuSch/Installation_Guide_MXULF.pdf", Disc & "/PFuSch/Installation_Guide_MXULF.pdf"},
                         OpenedByLanguage(f.LabelPFuSchAnleitung))
        End Using
    End Sub

    <Fact>
    Public Sub WebAreaOfBackgroundOpensAddress()
        Using f As New Form1
            ' The handler is given mouse coordinates: x = 300 must start nothing, which
            ' LogLines(1, 2) confirms by waiting 2 seconds for a line that never comes, while x =
            ' 450 at the same height opens the target.
            Click(f.PictureBox1, New MouseEventArgs(MouseButtons.Left, 1, 300, 370, 0))
            Assert.Empty(LogLines(1, 2))
            Assert.Equal(Disc & "/Start/www.talroto.at", Opened(f.PictureBox1, New MouseEventArgs(MouseButtons.Left, 1, 450, 370, 0)))
        End Using
    End Sub

    <Fact>
    Public Sub ClosePictureClosesForm()
        ' No Using block, because clicking PictureBox4 is expected to close and dispose the form
        ' itself.
        Dim f As New Form1
        f.Show()
        Click(f.PictureBox4)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub MissingSetupsThrowNothing()
        ' Deleting these two files makes both clicks below fail; the test passes if neither click
        ' throws.
        File.Delete(Path.Combine(Disc, "Start/PFuSch/GERMAN/setup.exe"))
        File.Delete(Path.Combine(Disc, "ZCS/zcs_Setup.exe"))
        ' Each click reports its error in a message box; the timer closes it, as a user would.
        Using f As New Form1, closer As New Windows.Forms.Timer With {.Interval = 500, .Enabled = True}
            ' Every 500 ms the most recently opened form other than f is closed, so the clicks do
            ' not block waiting for the user.
            AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).LastOrDefault(Function(m) m IsNot f)?.Close()
            Click(f.LabelPfuschinstallieren)
            Click(f.LabelZCS)
        End Using
    End Sub
End Class
