' A launcher form that starts a driver installer and program setups and opens PDF manuals from
' folders next to the program. File paths are built from the working directory captured when the
' form is created, or from that directory's parent. Three language flags, set by clicking picture
' boxes, choose the label captions, the background image and which localized file each launch
' handler opens. Each wired launch handler shows any exception from starting a process in a
' message box.
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' Relative paths start with a backslash so that plain concatenation onto a directory without a
    ''' trailing separator forms a full path.
    ''' </summary>
    Dim infFile = "\Drivers\TALROTO_Interface.inf"
    Dim Installer As String = "\Drivers\Installer.exe"
    ''' <summary>
    ''' Read once when the form is created, so a later change of working directory does not affect
    ''' any path built here.
    ''' </summary>
    Dim CurrentDirectory As String = Directory.GetCurrentDirectory
    ''' <summary>
    ''' The parent of the start folder, e.g. C:\Media\Setup gives C:\Media, which is used by the
    ''' ZSP, ZCS and installation-guide handlers.
    ''' </summary>
    Dim MainDirectory As String = Path.GetDirectoryName(CurrentDirectory)
    ''' <summary>
    ''' These flags are meant to be exclusive and are set together by the picture box handlers;
    ''' German is the default. The launch handlers test Englisch and then Francais, so German is the
    ''' fallback and French wins if both are true.
    ''' </summary>
    Dim Englisch As Boolean = False
    Dim Deutsch As Boolean = True
    Dim Francais As Boolean = False
    Private Sub Button1_Click_ver1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Both branches only show a message, and the driver call that follows runs either way.
        If Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE").Contains("x64") Then
            MsgBox("x64")
        Else
            MsgBox("x32")
        End If
        Install_32bitDriver(CurrentDirectory + infFile)
    End Sub
    Private Sub Button1_Click_ver2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The installer executable gets the full .inf path as its single argument.
        Process.Start(CurrentDirectory + Installer, CurrentDirectory + infFile)
    End Sub
    Private Sub Button1_Click_ver3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim P As New ProcessStartInfo(CurrentDirectory + Installer, CurrentDirectory + infFile)
        ' Same call as the variant above, but the installer window starts minimized.
        P.WindowStyle = ProcessWindowStyle.Minimized
        Process.Start(P)
    End Sub
    Private Sub Button1_Click_ver4(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim P As New ProcessStartInfo(CurrentDirectory + Installer, CurrentDirectory + infFile)
        Process.Start(P)
    End Sub
    Private Sub LableTreiber_installieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LableTreiber_installieren.Click
        Try
            ' Inside Try, so a missing installer shows the exception text instead of ending the
            ' program.
            Dim MyProcess As New ProcessStartInfo(CurrentDirectory + Installer, CurrentDirectory + infFile)
            MyProcess.WindowStyle = ProcessWindowStyle.Normal
            Process.Start(MyProcess)
        Catch myException As Exception
            MsgBox(myException.ToString)
        End Try
    End Sub
    Private Sub LabelPfuschinstallieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelPfuschinstallieren.Click
        Try
            ' Starts from the German setup and is overwritten by the English or French path if
            ' that flag is set.
            Dim PFuSchInstaller = "\PFuSch\GERMAN\setup.exe"
            If Englisch = True Then
                PFuSchInstaller = "\PFuSch\ENGLISH\setup.exe"
            End If
            If Francais = True Then
                PFuSchInstaller = "\PFuSch\FRENCH\setup.exe"
            End If
            ' Resolved against the start folder itself, unlike the ZSP and ZCS setups, which use
            ' the parent folder.
            Dim MyProcess As New ProcessStartInfo(CurrentDirectory + PFuSchInstaller)
            MyProcess.WindowStyle = ProcessWindowStyle.Minimized
            Process.Start(MyProcess)
        Catch myException As Exception
            MsgBox(myException.ToString)
        End Try
    End Sub

    Private Sub LabelZSP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelZSP.Click
        Try
            Dim MainSetup As String
            MainSetup = "\ZSP\ZSP_Setup.exe"
            Dim MyProcess As New ProcessStartInfo(MainDirectory + MainSetup)
            Process.Start(MyProcess)
        Catch myException As Exception
            MsgBox(myException.ToString)
        End Try
    End Sub

    Private Sub LabelULFAnleitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelULFAnleitung.Click
        Try
            Dim ULFAnleitung As String
            ULFAnleitung = "\MXULF.pdf"
            If Englisch = True Then
                ULFAnleitung = "\MXULF_E.pdf"
            End If
            If Francais = True Then
                ULFAnleitung = "\MXULF_FR.pdf"
            End If
            ' Starting a PDF relies on the shell opening it with the associated viewer.
            Dim MyProcess As New ProcessStartInfo(CurrentDirectory + ULFAnleitung)
            MyProcess.WindowStyle = ProcessWindowStyle.Maximized
            Process.Start(MyProcess)
        Catch myException As Exception
            MsgBox(myException.ToString)
        End Try
    End Sub

    Private Sub LabelZCS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelZCS.Click
        Try
            Dim MainSetup As String
            MainSetup = "\ZCS\zcs_Setup.exe"
            Dim MyProcess As New ProcessStartInfo(MainDirectory + MainSetup)
            Process.Start(MyProcess)
        Catch myException As Exception
            MsgBox(myException.ToString)
        End Try
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' All three flags are assigned together, so exactly one remains true after the click;
        ' captions and background switch to English.
        Englisch = True
        Deutsch = False
        Francais = False
        LableTreiber_installieren.Text = "install Driver"
        LabelPfuschinstallieren.Text = "install P.F.u.Sch."
        LabelZCS.Text = "install ZCS"
        LabelZSP.Text = "install ZSP"
        LabelULFAnleitung.Text = "MXULF User guide"
        LabelPFuSchAnleitung.Text = "P.F.u.Sch.  installation guide"
        PictureBox1.Image = My.Resources.splashscreen_hintergrund_EN
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' Restores the startup state: German flag, German captions and German background.
        Englisch = False
        Deutsch = True
        Francais = False
        LableTreiber_installieren.Text = "Treiber installieren"
        LabelPfuschinstallieren.Text = "P.F.u.Sch. installieren"
        LabelZCS.Text = "ZCS installieren"
        LabelZSP.Text = "ZSP installieren"
        LabelULFAnleitung.Text = "MXULF Betriebsanleitung"
        LabelPFuSchAnleitung.Text = "P.F.u.Sch. Installationsanleitung"
        PictureBox1.Image = My.Resources.splashscreen_hintergrund_DE
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        ' Selects French and sets the French captions and background.
        Englisch = False
        Deutsch = False
        Francais = True
        LableTreiber_installieren.Text = "Installation du pilote"
        LabelPfuschinstallieren.Text = "Installation de P.F.u.Sch"
        LabelZCS.Text = "Installation ZCS"
        LabelZSP.Text = "Installation ZSP"
        LabelULFAnleitung.Text = "Manuel MXULF"
        LabelPFuSchAnleitung.Text = "Manuel d’installation de P.F.u.Sch"
        PictureBox1.Image = My.Resources.splashscreen_hintergrund_FR
    End Sub

    Private Sub LabelPFuSchAnleitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelPFuSchAnleitung.Click
        Try
            ' The English and French branches choose the same guide, so only German has its own
            ' file; the path is built from the parent folder.
            Dim PFuSchAnleitung = "\PFuSch\Installationsanleitung_MXULF.pdf"
            If Englisch = True Then
                PFuSchAnleitung = "\PFuSch\Installation_Guide_MXULF.pdf"
            End If
            If Francais = True Then
                PFuSchAnleitung = "\PFuSch\Installation_Guide_MXULF.pdf"
            End If
            Dim MyProcess As New ProcessStartInfo(MainDirectory + PFuSchAnleitung)
            Process.Start(MyProcess)
        Catch myException As Exception
            MsgBox(myException.ToString)
        End Try
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox1.Click
        Dim xMin, xMax, yMin, yMax As Integer
        ' Hot rectangle in the picture box's client coordinates; the tests are strict, so a click
        ' at (400, 350) opens the address, while one at (386, 350) on the edge does not.
        xMin = 386
        xMax = 506
        yMin = 346
        yMax = 396
        'Location (386 506) (346 , 396)
        If e.X > xMin And e.X < xMax And e.Y > yMin And e.Y < yMax Then
            ' The address is passed as the file to start, leaving it to the shell to open it.
            Process.Start(New ProcessStartInfo("www.talroto.at"))
        End If
    End Sub
    ''' <summary>
    ''' The body is empty, so this handler adds nothing when the picture box is clicked.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ' Closes this form.
        Me.Close()
    End Sub
End Class
