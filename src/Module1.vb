' Shared fields and the lookup that fills Form1's car boxes; Form2 sets gtapath and shows ErroCleo
' and ErroDI. loadFXT streams the XML file, keeping the last ID and InGameName it read. When a
' Name element equals Form1.NCB's text, it copies those values into Form1 and calls marcamodelo.
' marcamodelo then reads carnames.fxt from the game's cleo_text folder and fills the make, model
' and year boxes from the line whose first word equals the uppercased in-game name.
Imports System.IO
Module Module1
    Public gtapath As String
    Public language As String
    ''' <summary>
    ''' Built once, when the module is first used, from the folder the executable started in.
    ''' </summary>
    Public xmlPath As String = Application.StartupPath & "\GTASACARS.xml"
    Public ErroXml As String
    Public ErroCleo As String
    Public ErroDI As String
    Public ErroCXV As String
    Public AINV As String

    Public Sub loadFXT()
        Dim currentXmlfile As New Xml.XmlTextReader(xmlPath)
        ' With no resolver, external DTDs and entities the file refers to are not fetched.
        currentXmlfile.XmlResolver = Nothing
        While currentXmlfile.Read
            Select Case currentXmlfile.NodeType
                Case Xml.XmlNodeType.Element
                    ' ID and InGameName are only remembered, so each entry must list them before
                    ' its Name; otherwise the values from the previous entry are shown.
                    If currentXmlfile.Name = "ID" Then
                        Form1.ID = currentXmlfile.ReadInnerXml
                    End If
                    If currentXmlfile.Name = "InGameName" Then
                        Form1.InGameName = currentXmlfile.ReadInnerXml
                    End If
                    If currentXmlfile.Name = "Name" Then
                        ' ReadInnerXml returns the element's content and moves the reader past it.
                        ' Every matching Name triggers a fill, so a later match overwrites an
                        ' earlier one.
                        If Form1.NCB.Text = currentXmlfile.ReadInnerXml Then
                            Form1.IDTB.Text = Form1.ID
                            ' Uppercased because marcamodelo compares IGNTB exactly against the
                            ' first word of each carnames.fxt line.
                            Form1.IGNTB.Text = Form1.InGameName.ToUpper
                            marcamodelo()
                        End If
                    End If
            End Select

        End While
        currentXmlfile.Close()
    End Sub
    Public Sub marcamodelo()
        ' Cleared first so that a missing file or no matching line leaves the boxes empty rather
        ' than showing the previous car.
        Form1.MTB.Text = ""
        Form1.MOTB.Text = ""
        Form1.ATB.Text = ""
        If System.IO.File.Exists(gtapath & "\cleo\cleo_text\carnames.fxt") Then
            Using sr As New StreamReader(gtapath & "\cleo\cleo_text\carnames.fxt")
                ' The whole file is read, so if several lines start with the same name, the last
                ' one wins.
                While sr.EndOfStream = False
                    Dim line As String = sr.ReadLine
                    Dim words As String() = line.Split(New Char() {" "c})
                    If words(0) = Form1.IGNTB.Text Then
                        ' A line with only the name leaves the make empty; a line with two words
                        ' sets only the make.
                        Form1.MTB.Text = If(words.Length > 1, words(1), "")
                        Form1.MOTB.Text = ""
                        Form1.ATB.Text = ""
                        ' Lines are split on single spaces as "name make model… [year]". The last
                        ' word counts as a year only if it is a whole number between 1901 and 2024;
                        ' otherwise it joins the model. "KEY Maker Alpha Beta 1967" gives make
                        ' Maker, model "Alpha Beta" and year 1967. Two spaces in a row add an
                        ' empty word to the count, and lines of more than seven words set only the
                        ' make.
                        If words.Length = 3 Then
                            Form1.MOTB.Text = words(2)
                            Form1.ATB.Text = ""
                        ElseIf words.Length = 4 Then
                            ' With four words the last is either the year or a second model word:
                            ' "KEY Maker Alpha 1967" gives model Alpha and year 1967, while "KEY
                            ' Maker Alpha 3000" gives model "Alpha 3000".
                            If Integer.TryParse(words(3), Nothing) Then
                                If 1900 < Convert.ToInt32(words(3)) And 2025 > Convert.ToInt32(words(3)) Then
                                    Form1.ATB.Text = words(3)
                                    Form1.MOTB.Text = words(2)
                                Else
                                    Form1.MOTB.Text = words(2) & " " & words(3)
                                End If
                            Else
                                Form1.MOTB.Text = words(2) & " " & words(3)
                            End If
                        ElseIf words.Length = 5 Then
                            ' TryParse accepts a sign, so a last word such as "-5" parses but
                            ' falls outside the range and joins the model.
                            If Integer.TryParse(words(4), Nothing) Then
                                If 1900 < Convert.ToInt32(words(4)) And 2025 > Convert.ToInt32(words(4)) Then
                                    Form1.ATB.Text = words(4)
                                    Form1.MOTB.Text = words(2) & " " & words(3)
                                Else
                                    Form1.MOTB.Text = words(2) & " " & words(3) & " " & words(4)
                                End If
                            Else
                                Form1.MOTB.Text = words(2) & " " & words(3) & " " & words(4)
                            End If
                        ElseIf words.Length = 6 Then
                            If Integer.TryParse(words(5), Nothing) Then
                                If 1900 < Convert.ToInt32(words(5)) And 2025 > Convert.ToInt32(words(5)) Then
                                    Form1.ATB.Text = words(5)
                                    Form1.MOTB.Text = words(2) & " " & words(3) & " " & words(4)
                                Else
                                    Form1.MOTB.Text = words(2) & " " & words(3) & " " & words(4) & " " & words(5)
                                End If
                            Else
                                Form1.MOTB.Text = words(2) & " " & words(3) & " " & words(4) & " " & words(5)
                            End If
                        ElseIf words.Length = 7 Then
                            If Integer.TryParse(words(6), Nothing) Then
                                If 1900 < Convert.ToInt32(words(6)) And 2025 > Convert.ToInt32(words(6)) Then
                                    Form1.ATB.Text = words(6)
                                    Form1.MOTB.Text = words(2) & " " & words(3) & " " & words(4) & " " & words(5)
                                Else
                                    Form1.MOTB.Text = words(2) & " " & words(3) & " " & words(4) & " " & words(5) & " " & words(6)
                                End If
                            Else
                                Form1.MOTB.Text = words(2) & " " & words(3) & " " & words(4) & " " & words(5) & " " & words(6)
                            End If
                        End If
                    End If
                End While
            End Using
        End If
    End Sub
End Module
