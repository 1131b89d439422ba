' What the program does, run through its own Form1, Form2 and Module1 as the program joins them:
' GTASACARS.xml and Settings.ini beside this exe, the default form instances, and a temporary
' stand-in game folder. Ends with "N passed, N failed".
Module Tests
    Private passed, failed As Integer
    Private ReadOnly shown As New List(Of String)
    Private Const Hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
    Private ReadOnly ini As String = Path.Combine(Application.StartupPath, "Settings.ini")

    Private Sub Check(name As String, ok As Boolean)
        If ok Then passed += 1 Else failed += 1
        Console.WriteLine(If(ok, "pass: ", "FAIL: ") & name)
    End Sub

    ' Under Mono a MsgBox is a modal form: note its text and close it.
    Private Sub CloseMessages(sender As Object, e As EventArgs)
        For Each box As Form In Application.OpenForms.OfType(Of Form).Where(Function(f) f.GetType.Name = "MessageBoxForm").ToList
            Dim text As String = box.GetType.GetField("msgbox_text", Hidden).GetValue(box)
            shown.Add(text)
            Console.WriteLine("message: " & text)
            box.Close()
        Next
    End Sub

    ' Runs an action and returns the messages that it showed.
    Private Function Messages(action As Action) As String
        shown.Clear()
        action()
        Application.DoEvents()
        Return String.Join("|", shown)
    End Function

    Private Function GameFolder(withCleo As Boolean) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(If(withCleo, Path.Combine(folder, "cleo"), folder))
        Return folder
    End Function

    Private Function FxtPath(game As String) As String
        Return Path.Combine(game, "cleo", "cleo_text", "carnames.fxt")
    End Function

    Private Function Fxt() As String()
        Return File.ReadAllLines(FxtPath(gtapath))
    End Function

    Sub Main(args As String())
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, AddressOf CloseMessages
        closer.Start()
        If args.Length > 0 Then
            ' A child process for the paths that end the program.
            GTASACR.My.Forms.Form1.Show()
            If args(0) = "close" Then GTASACR.My.Forms.Form1.Button1.PerformClick()
            Console.WriteLine("still running")
            Return
        End If
        StartFirstTime()
        ChooseGameFolder()
        ShowVehicle()
        SaveName()
        DeleteName()
        Language()
        TheWindow()
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Environment.Exit(If(failed = 0, 0, 1))
    End Sub

    Private Function RunChild(folder As String, mode As String) As String
        Dim child As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(folder, "GTASACR.Tests.exe") & """ " & mode) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        If Not child.WaitForExit(60000) Then child.Kill()
        Return child.StandardOutput.ReadToEnd()
    End Function

    ' The first start writes Settings.ini, opens the settings window on top in English and
    ' shows Landstalker; without GTASACARS.xml the program shows ErroXml and ends. The same child
    ' folder, given the XML, serves Form1's Button1, which ends the program too.
    Private Sub StartFirstTime()
        File.Delete(ini)
        GTASACR.My.Forms.Form1.Show()
        Application.DoEvents()
        Dim f1 As Form1 = GTASACR.My.Forms.Form1
        Check("first start writes Settings.ini", File.ReadAllLines(ini).SequenceEqual({"#GTA SA CAR RENAME SETTINGS", "#Version: 1.0", "#Creator: Tomas Ferreira", " ", "[GTA Path] = ", "[Language] = EN"}))
        Check("first start opens the settings window on top, in English", GTASACR.My.Forms.Form2.Visible AndAlso GTASACR.My.Forms.Form2.TopMost AndAlso GTASACR.My.Forms.Form2.Button1.Text = "Save Directory")
        Check("the Name list holds every vehicle and shows Landstalker", f1.NCB.Items.Count = 212 AndAlso f1.NCB.Text = "Landstalker" AndAlso f1.IDTB.Text = "400" AndAlso f1.IGNTB.Text = "LANDSTK")
        Dim folder As String = GameFolder(False)
        For Each name As String In Directory.GetFiles(Application.StartupPath).Where(Function(n) Not n.EndsWith(".xml") AndAlso Not n.EndsWith(".ini"))
            File.Copy(name, Path.Combine(folder, Path.GetFileName(name)))
        Next
        Dim output As String = RunChild(folder, "start")
        Check("without GTASACARS.xml the program shows ErroXml and ends", output.Contains("message: The file 'GTASACARS.xml' does not exist") AndAlso Not output.Contains("still running"))
        File.Copy(xmlPath, Path.Combine(folder, "GTASACARS.xml"))
        output = RunChild(folder, "close")
        Check("Button1 ends the program", output = "")
    End Sub

    ' Save Directory refuses an empty box and a folder without cleo, takes a good one, and
    ' a new one chosen from Button3 replaces it.
    Private Sub ChooseGameFolder()
        Dim f2 As Form2 = GTASACR.My.Forms.Form2
        Dim before As String = File.ReadAllText(ini)
        f2.GTAPTB.Text = ""
        Dim refused As String = Messages(AddressOf f2.Button1.PerformClick)
        f2.GTAPTB.Text = " "
        refused &= Messages(AddressOf f2.Button1.PerformClick)
        Check("an empty or blank folder gives ErroDI", refused = ErroDI & ErroDI)
        f2.GTAPTB.Text = GameFolder(False)
        Check("a folder without cleo gives ErroCleo, clears the box and keeps Settings.ini", Messages(AddressOf f2.Button1.PerformClick) = ErroCleo AndAlso f2.GTAPTB.Text = "" AndAlso File.ReadAllText(ini) = before)
        Dim game As String = GameFolder(True)
        f2.GTAPTB.Text = game
        Check("a folder with cleo gets carnames.fxt and is saved", Messages(AddressOf f2.Button1.PerformClick) = "" AndAlso Fxt().Length = 0 AndAlso File.ReadAllLines(ini).Contains("[GTA Path] = " & game) AndAlso f2.IsDisposed)
        Dim other As String = GameFolder(True)
        Directory.CreateDirectory(Path.Combine(other, "cleo", "cleo_text"))
        File.WriteAllText(FxtPath(other), "LANDSTK Dundreary Stallion 1990" & vbLf)
        GTASACR.My.Forms.Form1.Button3.PerformClick()
        f2 = GTASACR.My.Forms.Form2
        Dim showsSaved As Boolean = f2.Visible AndAlso f2.GTAPTB.Text = game
        f2.GTAPTB.Text = other
        f2.Button1.PerformClick()
        Check("Button3 reopens it, and a new folder replaces the old one and reloads the vehicle", showsSaved AndAlso File.ReadAllLines(ini).Contains("[GTA Path] = " & other) AndAlso Not File.ReadAllText(ini).Contains(game) AndAlso GTASACR.My.Forms.Form1.MTB.Text = "Dundreary" AndAlso Fxt().Length = 1)
    End Sub

    ' Brand, model and year are read back from the in-game name's line in carnames.fxt.
    Private Sub ShowVehicle()
        File.WriteAllLines(FxtPath(gtapath), {"INFERNU Pegassi Infernus Mk II 1985", "BANSHEE Bravado Banshee 900", "MTBIKE Pedal Trail 2.0"})
        Dim f1 As Form1 = GTASACR.My.Forms.Form1
        f1.NCB.Text = "Infernus"
        Check("a vehicle shows its ID, in-game name, brand, multi-word model and year", f1.IDTB.Text = "411" AndAlso f1.IGNTB.Text = "INFERNU" AndAlso f1.MTB.Text = "Pegassi" AndAlso f1.MOTB.Text = "Infernus Mk II" AndAlso f1.ATB.Text = "1985")
        f1.NCB.Text = "Banshee"
        Dim outside As Boolean = f1.MTB.Text = "Bravado" AndAlso f1.MOTB.Text = "Banshee 900" AndAlso f1.ATB.Text = ""
        f1.NCB.Text = "Mountain Bike"
        Check("a last word outside 1901-2024 or not whole joins the model", outside AndAlso f1.MTB.Text = "Pedal" AndAlso f1.MOTB.Text = "Trail 2.0" AndAlso f1.ATB.Text = "")
        f1.NCB.Text = "Cheetah"
        Check("a vehicle without a line shows blanks", f1.IGNTB.Text = "CHEETAH" AndAlso f1.MTB.Text = "" AndAlso f1.MOTB.Text = "" AndAlso f1.ATB.Text = "")
    End Sub

    ' Save appends a new line, replaces an existing one, and refuses a bad year or empty boxes.
    ' BIKE is part of MTBIKE, whose line stays.
    Private Sub SaveName()
        Dim f1 As Form1 = GTASACR.My.Forms.Form1
        f1.NCB.Text = "Bike"
        Dim others As String() = Fxt()
        f1.MTB.Text = " Pedal "
        f1.MOTB.Text = "Road Classic"
        f1.ATB.Text = "1992"
        f1.Save.PerformClick()
        Check("a new name is appended and shown again", Fxt().SequenceEqual(others.Concat({"BIKE Pedal Road Classic 1992"})) AndAlso f1.MTB.Text = "Pedal" AndAlso f1.ATB.Text = "1992")
        f1.MOTB.Text = "Racer"
        f1.ATB.Text = ""
        f1.Save.PerformClick()
        Dim saved As String() = Fxt()
        Check("an existing name is replaced", saved.SequenceEqual(others.Concat({"BIKE Pedal Racer"})))
        f1.ATB.Text = "2025"
        Check("a year outside 1901-2024 gives AINV, clears the year and writes nothing", Messages(AddressOf f1.Save.PerformClick) = AINV AndAlso f1.ATB.Text = "" AndAlso Fxt().SequenceEqual(saved))
        f1.MTB.Text = ""
        f1.MOTB.Text = ""
        Check("empty boxes give ErroCXV and write nothing", Messages(AddressOf f1.Save.PerformClick) = ErroCXV AndAlso Fxt().SequenceEqual(saved))
    End Sub

    ' Delete drops the vehicle's line, keeps the others (MTBIKE's too) and clears the boxes.
    Private Sub DeleteName()
        Dim f1 As Form1 = GTASACR.My.Forms.Form1
        Dim others As String() = Fxt().Where(Function(line) Not line.StartsWith("BIKE ")).ToArray
        f1.Button4.PerformClick()
        Check("Delete drops the line, keeps the others and clears the boxes", Fxt().SequenceEqual(others) AndAlso others.Length = 3 AndAlso f1.MTB.Text & f1.MOTB.Text & f1.ATB.Text = "")
    End Sub

    ' The language switches both windows, is stored in Settings.ini and comes back at the
    ' next start; a start without one comes up in English.
    Private Sub Language()
        Dim f1 As Form1 = GTASACR.My.Forms.Form1
        f1.LCB.Text = "Português"
        Check("Português switches the labels and stores PT", File.ReadAllLines(ini).Contains("[Language] = PT") AndAlso f1.ml.Text = "Marca:" AndAlso f1.Save.Text = "Guardar Novo Nome")
        f1.Button3.PerformClick()
        GTASACR.My.Forms.Form2.Button1.PerformClick()
        f1.Button3.PerformClick()
        Check("the settings window opened again after saving is in Portuguese", GTASACR.My.Forms.Form2.Button1.Text = "Guardar Diretório" AndAlso GTASACR.My.Forms.Form2.dl.Text = "Diretório GTA SA:")
        GTASACR.My.Forms.Form2.Button1.PerformClick()
        Dim saved As String = gtapath
        f1.Close()
        gtapath = Nothing
        GTASACR.My.Forms.Form1.Show()
        Application.DoEvents()
        f1 = GTASACR.My.Forms.Form1
        Check("the next start reads the folder and Portuguese back", f1.LCB.Text = "Português" AndAlso f1.ml.Text = "Marca:" AndAlso gtapath = saved AndAlso Not GTASACR.My.Forms.Form2.Visible)
        f1.LCB.Text = "English"
        Check("English switches the labels back and stores EN", File.ReadAllLines(ini).Contains("[Language] = EN") AndAlso f1.ml.Text = "Brand:")
        File.WriteAllText(ini, File.ReadAllText(ini).Replace("[Language] = EN", "[Language] = "))
        f1.Close()
        GTASACR.My.Forms.Form1.Show()
        f1 = GTASACR.My.Forms.Form1
        Check("a start without a language comes up in English with the vehicles", f1.LCB.Text = "English" AndAlso f1.NCB.Items.Count = 212 AndAlso File.ReadAllLines(ini).Contains("[Language] = EN"))
    End Sub

    ' Button2 minimizes the main window and dragging the header moves either window.
    Private Sub TheWindow()
        Dim f1 As Form1 = GTASACR.My.Forms.Form1
        f1.Button2.PerformClick()
        ' Without a window manager X keeps the window shown, so the state that the form asked for is read.
        Check("Button2 minimizes", GetType(Form).GetField("window_state", Hidden).GetValue(f1) = FormWindowState.Minimized)
        f1.WindowState = FormWindowState.Normal
        GTASACR.My.Forms.Form2.Show()
        For Each form As Form In {f1, GTASACR.My.Forms.Form2}
            Dim header As Control = form.Controls("Header")
            Dim start As Point = form.Location
            Cursor.Position = start + New Size(20, 10)
            GetType(Control).GetMethod("OnMouseDown", Hidden).Invoke(header, {New MouseEventArgs(MouseButtons.Left, 1, 20, 10, 0)})
            Cursor.Position = start + New Size(70, 40)
            GetType(Control).GetMethod("OnMouseMove", Hidden).Invoke(header, {New MouseEventArgs(MouseButtons.Left, 0, 70, 40, 0)})
            Check("dragging the header moves " & form.Name, form.Location = start + New Size(50, 30))
        Next
    End Sub
End Module
