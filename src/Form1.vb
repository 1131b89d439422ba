' Edits the carnames.fxt text file in the game directory's cleo\cleo_text folder. The user picks
' an in-game vehicle name from a list filled from the XML file at xmlPath, enters a brand, model
' and optional year, and saves or deletes that name's line. On load the form reads Settings.ini
' beside the executable, or creates it on the first start, to get gtapath and the interface
' language. Choosing a language relabels this form and Form2 and writes the choice back to
' Settings.ini. Saving first runs testarano, which sets YT, and then calls loadFXT.
Imports System.IO
Imports System.Xml
Public Class Form1
    Public ID, InGameName As String
    ''' <summary>
    ''' Set by testarano on every save attempt. Save_Click writes only when it is True.
    ''' </summary>
    Public YT As Boolean
    ''' <summary>
    ''' Sets Portuguese captions on this form and Form2, and the Portuguese text of the shared
    ''' message variables that later MsgBox calls show.
    ''' </summary>
    Private Sub lanpt()
        ignl.Text = "Nome no Jogo:"
        nl.Text = "Nome:"
        ml.Text = "Marca:"
        mol.Text = "Modelo:"
        Save.Text = "Guardar Novo Nome"
        Button4.Text = "Eliminar Nome"
        Form2.Button1.Text = "Guardar Diretório"
        Form2.dl.Text = "Diretório GTA SA:"
        ErroXml = "O ficheiro 'GTASACARS.xml' não existe no dirétorio de instalação do programa."
        ErroCleo = "O diretório não é válido, verifique se o diretório é valido ou a biblioteca 'CLEO' está corretamente instalada."
        Form2.Text = "GTASACR | Definições"
        ErroDI = "Escolha um diretório antes de avançar."
        ErroCXV = "Nenhum nome definido"
        AINV = "Ano Inválido"
    End Sub
    ''' <summary>
    ''' English counterpart of lanpt. It assigns the same set of captions and messages, so switching
    ''' language replaces every one of them.
    ''' </summary>
    Private Sub lanen()
        ignl.Text = "In Game Name:"
        nl.Text = "Name:"
        ml.Text = "Brand:"
        mol.Text = "Model:"
        Save.Text = "Save New Name"
        Button4.Text = "Delete Name"
        Form2.Button1.Text = "Save Directory"
        Form2.dl.Text = "GTA SA Directory:"
        ErroXml = "The file 'GTASACARS.xml' does not exist in the program installation directory."
        ErroCleo = "The directory is not valid, make sure if the directory is valid or the library 'CLEO' is properly installed."
        Form2.Text = "GTASACR | Settings"
        ErroDI = "Choose a directory before moving forward."
        ErroCXV = "No defined names"
        AINV = "Invalid Year"
    End Sub
    Private executed As Boolean = False
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If File.Exists(Application.StartupPath + "\Settings.ini") Then
            Dim lereg As New StreamReader(Application.StartupPath + "\Settings.ini")
            Dim linha As String
            linha = lereg.ReadLine()
            ' The first line is read but never checked, which skips the "#" header written on
            ' creation. After that the loop reads one line per pass, up to the end of the file.
            Do While linha <> Nothing
                linha = lereg.ReadLine
                If linha Is Nothing Then Exit Do
                If linha.StartsWith("[GTA Path] = ") Then
                    ' The path is taken verbatim after the prefix. It stays empty when the line
                    ' still holds the blank value written on creation.
                    gtapath = Replace(linha, "[GTA Path] = ", "")
                End If
                If linha.StartsWith("[Language] = ") Then

                    Dim LG As String = Replace(linha, "[Language] = ", "")
                    ' Contains is used instead of equality, so any value holding "PT" selects
                    ' Portuguese. PT is tested before EN.
                    If LG.Contains("PT") Then
                        ' Setting LCB.Text can raise LCB_SelectedIndexChanged, which rewrites
                        ' Settings.ini, so the reader is closed first.
                        lereg.Close()
                        LCB.Text = "Português"
                        loadonce()
                        Exit Sub
                    End If
                    If LG.Contains("EN") Then
                        lereg.Close()
                        LCB.Text = "English"
                        loadonce()
                        Exit Sub
                    End If

                End If
            Loop
            ' Without a PT or EN language the program starts in English, as on the first start.
            lereg.Close()
            LCB.Text = "English"
            loadonce()
        Else
            ' On the first start the template holds empty path and language lines. Later code
            ' fills these in by string replacement, and Form2 opens on top to ask for the
            ' directory.
            Dim sw As New StreamWriter(Application.StartupPath + "\Settings.ini")
            sw.WriteLine("#GTA SA CAR RENAME SETTINGS")
            sw.WriteLine("#Version: 1.0")
            sw.WriteLine("#Creator: Tomas Ferreira")
            sw.WriteLine(" ")
            sw.WriteLine("[GTA Path] = ")
            sw.WriteLine("[Language] = ")
            sw.Close()
            Form2.Show()
            Form2.TopMost = True
            ' Choosing English here also stores "EN" in the new file through the language change
            ' handler.
            LCB.Text = "English"
            loadonce()
        End If
    End Sub
    ''' <summary>
    ''' Adds the inner XML of every element named Name to NCB. The list is cleared first so a
    ''' repeated call adds no duplicates.
    ''' </summary>
    Private Sub loadonce()
        Dim reader As XmlReader = New XmlTextReader(xmlPath)
        NCB.Items.Clear()
        If IO.File.Exists(xmlPath) Then
            Do While (reader.Read())
                Select Case reader.NodeType
                    Case XmlNodeType.Element
                        If reader.Name = "Name" Then
                            NCB.Items.Add(reader.ReadInnerXml)
                        End If
                End Select
            Loop
            reader.Close()
            ' Setting the text to a listed name can select it, which raises
            ' NCB_SelectedIndexChanged and loads that entry's fields.
            NCB.Text = "Landstalker"
        Else
            ' Without the XML file the message is shown and End stops the whole application.
            MsgBox(ErroXml)
            End
        End If
    End Sub
    Public Sub NCB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles NCB.SelectedIndexChanged
        loadFXT()
    End Sub
    Private Sub Save_Click(sender As Object, e As EventArgs) Handles Save.Click
        testarano()
        If YT = True Then
            Dim brand, model, ano As String
            Dim carnamefile As String = gtapath & "\cleo\cleo_text\carnames.fxt"
            ' The whole file is read into memory so matching lines can be replaced in the array
            ' before it is written back.
            Dim nomes As String() = IO.File.ReadAllLines(carnamefile)
            Dim ifexist As Boolean = False
            ' And binds tighter than Or. The test therefore means all three boxes empty, or all
            ' three a single space, and mixed blank entries still pass.
            If MTB.Text = "" And MOTB.Text = "" And ATB.Text = "" Or MTB.Text = " " And MOTB.Text = " " And ATB.Text = " " Then
                MsgBox(ErroCXV)
            Else

                For i As Integer = 0 To nomes.Length - 1
                    ' Every line whose first word is the in-game name, as marcamodelo reads it, is
                    ' replaced, and the whole file is written once per match.
                    If nomes(i).Split(" "c)(0) = IGNTB.Text Then
                        brand = LTrim(MTB.Text) 'remove space from left side.
                        brand = RTrim(brand) 'remove space from the right side.
                        model = LTrim(MOTB.Text)
                        model = RTrim(model)


                        ' The year is added only when the year box is not empty. For example,
                        ' brand "  Ford " is trimmed to "Ford", giving "NAME Ford Focus" or "NAME
                        ' Ford Focus 2010".
                        If ATB.Text = "" Then

                            Dim newlin As String = IGNTB.Text & " " & brand & " " & model
                            nomes(i) = newlin
                        Else
                            ano = LTrim(ATB.Text)
                            ano = RTrim(ano)
                            Dim newlin As String = IGNTB.Text & " " & brand & " " & model & " " & ano
                            nomes(i) = newlin

                        End If
                        File.WriteAllLines(carnamefile, nomes)
                        ifexist = True
                    End If
                Next
                ' A new line is appended only when no existing line starts with the in-game name.
                If ifexist = False Then
                    brand = LTrim(MTB.Text)
                    brand = RTrim(brand)
                    model = LTrim(MOTB.Text)
                    model = RTrim(model)
                    If ATB.Text = "" Then

                        Dim lines As String = IGNTB.Text & " " & brand & " " & model
                        ' Opening the writer with append True adds the new line after the existing
                        ' contents.
                        Using sw As StreamWriter = New StreamWriter(carnamefile, True)
                            sw.WriteLine(lines)
                        End Using
                    Else
                        ano = LTrim(ATB.Text)
                        ano = RTrim(ano)
                        Dim lines As String = IGNTB.Text & " " & brand & " " & model & " " & ano
                        Using sw As StreamWriter = New StreamWriter(carnamefile, True)
                            sw.WriteLine(lines)
                        End Using
                    End If
                End If
            End If
            ' Runs after any write so the fields show what the file now holds.
            loadFXT()
        End If
    End Sub

    ''' <summary>
    ''' End terminates the application at once, without further form events.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private newpoint As Point = New Point()
    Private mouseX, mouseY As Integer
    ''' <summary>
    ''' Together with Header_MouseMove, lets the user drag the window by its header.
    ''' </summary>
    Private Sub Header_MouseDown(sender As Object, e As MouseEventArgs) Handles Header.MouseDown
        'detect the distance between point click and windows border
        mouseX = MousePosition.X - Me.Location.X
        mouseY = MousePosition.Y - Me.Location.Y
    End Sub

    Private Sub Header_MouseMove(sender As Object, e As MouseEventArgs) Handles Header.MouseMove
        If e.Button = MouseButtons.Left Then
            'if mouse button is left then move the Form
            newpoint = MousePosition
            ' Subtracting the stored offset keeps the grab point under the cursor. For example, a
            ' click at 50,10 inside the form followed by the cursor at 500,300 puts the form at
            ' 450,290.
            newpoint.X -= (mouseX)
            newpoint.Y -= (mouseY)
            Me.Location = newpoint
        End If
    End Sub

    Private Sub LCB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LCB.SelectedIndexChanged

        Dim newlinePT As String

        ' For any other text, language keeps its previous value, and that value is what gets
        ' written below.
        If LCB.Text = "Português" Then
            language = "PT"
            lanpt()
        ElseIf LCB.Text = "English" Then
            language = "EN"
            lanen()
        End If
        ' Done in two passes: first any stored code is blanked, then the current code is inserted.
        ' For example, "[Language] = PT" becomes "[Language] = " and then "[Language] = EN".
        Dim filePT As String = System.IO.File.ReadAllText(Application.StartupPath + "\Settings.ini")
        filePT = filePT.Replace("[Language] = PT", "[Language] = ")
        filePT = filePT.Replace("[Language] = EN", "[Language] = ")
        System.IO.File.WriteAllText(Application.StartupPath + "\Settings.ini", filePT)
        newlinePT = System.IO.File.ReadAllText(Application.StartupPath + "\Settings.ini")
        newlinePT = newlinePT.Replace("[Language] = ", "[Language] = " + language)
        System.IO.File.WriteAllText(Application.StartupPath + "\Settings.ini", newlinePT)

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim carnamefile As String = gtapath & "\cleo\cleo_text\carnames.fxt"
        Dim nomes As String() = IO.File.ReadAllLines(carnamefile)
        ' Opening the writer without append truncates the file, so the lines must already be held
        ' in nomes by this point.
        Using sw As StreamWriter = New StreamWriter(carnamefile)
            For Each txtline As String In nomes
                ' Every line whose first word is the in-game name is dropped, and the file is
                ' rewritten even when nothing matched.
                If txtline.Split(" "c)(0) <> IGNTB.Text Then
                    sw.WriteLine(txtline)
                End If
            Next
        End Using
        ' Clears the entry fields after deletion.
        MOTB.Text = ""
        MTB.Text = ""
        ATB.Text = ""
    End Sub
    Private Sub testarano()
        ' Reset on each call so that an earlier rejected year does not block the next save.
        YT = True
        If IsNumeric(ATB.Text) = True Then
            ' Both bounds are exclusive, so years 1901 to 2024 pass; for example "1900" is
            ' rejected and cleared, as is a number that is not whole such as "1990.5", while
            ' "1901" is kept. Text that is not numeric skips the check and leaves YT True.
            Dim ano As Integer
            ' VB's And does not short-circuit, so both comparisons run even when parsing fails and
            ' ano is left at 0, which then fails the range test.
            If (Integer.TryParse(ATB.Text, ano) And 1900 < ano And 2025 > ano) = False Then
                MsgBox(AINV)
                ATB.Text = ""
                YT = False
            End If
        End If
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Reapplies the current language's captions before Form2 opens, so its labels match the
        ' chosen language.
        If language = "PT" Then lanpt() Else lanen()
        Form2.Show()
    End Sub
End Class
