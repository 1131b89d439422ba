''' <summary>
''' Dialog for choosing the game folder, typed into GTAPTB or picked with a folder browser, and
''' saving it to the shared gtapath. On load it remembers the current path in oldgtapath so saving
''' can find the old Settings.ini entry. Saving requires a cleo folder under the path, creates
''' cleo_text\carnames.fxt if it is missing, rewrites the settings entry, reloads the car data
''' through loadFXT and closes.
''' </summary>
Public Class Form2
    Dim newpoint As New Point
    ''' <summary>
    ''' Offset of the cursor from the form's top-left corner, taken when a drag on the header
    ''' starts.
    ''' </summary>
    Dim mouseX, mouseY As Integer
    Public oldgtapath As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If GTAPTB.Text <> Nothing Then
            If GTAPTB.Text <> " " Then
                gtapath = GTAPTB.Text
                Dim funciona As String = gtapath & "\cleo"
                If System.IO.Directory.Exists(funciona) Then
                    If Not System.IO.Directory.Exists(funciona & "\cleo_text") Then
                        System.IO.Directory.CreateDirectory(funciona & "\cleo_text")
                    End If
                    If Not System.IO.File.Exists(funciona & "\cleo_text\carnames.fxt") Then
                        Dim txfile As IO.StreamWriter
                        txfile = IO.File.CreateText(funciona & "\cleo_text\carnames.fxt")
                        txfile.Close()
                    End If
                    'MUDANÇAS NA SETTINGS
                    Dim dir, finalDir As String
                    dir = System.IO.File.ReadAllText(System.Windows.Forms.Application.StartupPath & "\Settings.ini")
                    ' Two passes: the old path is stripped first, then the new one is added after
                    ' the bare key, so "[GTA Path] = C:\Old" becomes "[GTA Path] = " and then
                    ' "[GTA Path] = D:\New".
                    dir = dir.Replace("[GTA Path] = " & oldgtapath, "[GTA Path] = ")
                    System.IO.File.WriteAllText(System.Windows.Forms.Application.StartupPath & "\Settings.ini", dir)
                    finalDir = System.IO.File.ReadAllText(System.Windows.Forms.Application.StartupPath & "\Settings.ini")
                    finalDir = finalDir.Replace("[GTA Path] = ", "[GTA Path] = " & gtapath)
                    System.IO.File.WriteAllText(System.Windows.Forms.Application.StartupPath & "\Settings.ini", finalDir)
                    loadFXT()
                    Me.Close()
                Else
                    MsgBox(ErroCleo)
                    GTAPTB.Text = ""
                End If
            Else
                MsgBox(ErroDI)
            End If
        Else
            MsgBox(ErroDI)
        End If
    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GTAPTB.Text = gtapath
        oldgtapath = gtapath
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim fbd As New FolderBrowserDialog
        fbd.RootFolder = Environment.SpecialFolder.Desktop
        fbd.SelectedPath = "C:\"
        fbd.Description = "Select Application Configeration Files Path"
        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The shared path changes as soon as a folder is chosen, before Button1 confirms it.
            gtapath = fbd.SelectedPath
            GTAPTB.Text = gtapath
        End If
    End Sub

    Private Sub Header_MouseDown(sender As Object, e As MouseEventArgs) Handles header.MouseDown
        mouseX = MousePosition.X - Me.Location.X
        mouseY = MousePosition.Y - Me.Location.Y
    End Sub

    Private Sub Header_MouseMove(sender As Object, e As MouseEventArgs) Handles header.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' With the form at (100, 50) and a press at (130, 60), the offset is (30, 10); moving
            ' the cursor to (200, 100) puts the form at (170, 90).
            newpoint = MousePosition
            newpoint.X -= mouseX
            newpoint.Y -= mouseY
            Me.Location = newpoint
        End If
    End Sub
End Class
