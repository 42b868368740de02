' Edits a list of colon-separated server lines kept in "cardclient.conf" in the current working
' directory. Button1 loads the file into ListBox1, one item per line. Selecting an item fills the
' type combo and the host, port, username and password boxes. Button3 appends a line built from
' those boxes, and Button4 replaces the selected line with one. Button5 and Button7 remove lines,
' and Button2 writes the list back to the file. The list is the only shared state; nothing reaches
' disk until Button2 runs.
Imports System.IO

Public Class Form1

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub username_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles username.TextChanged

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Shows Form2's default instance, so repeated clicks reuse one window rather than opening
        ' new ones.
        Form2.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The relative path resolves against the process's working directory, not necessarily the
        ' executable's folder.
        If File.Exists("cardclient.conf") Then
            Dim readed As StreamReader = New StreamReader("cardclient.conf")
            Try
                ' Clearing first makes a reload replace the list instead of appending a second
                ' copy.
                ListBox1.Items.Clear()
                ' The post-test loop reads one line before checking Peek, so a one-line file
                ' without a trailing newline is still loaded.
                Do
                    ListBox1.Items.Add(readed.ReadLine())
                Loop While readed.Peek <> -1

            Catch
                ' Reached when the file is empty: the first ReadLine returns Nothing, and adding
                ' Nothing to the list throws, so this message is shown instead.
                MsgBox("File is empty", MsgBoxStyle.Exclamation, "No Data")
            Finally
                ' Runs on both the success and the empty-file path, so the file handle is released
                ' before Button2 reopens the same file for writing.
                readed.Close()
            End Try
        Else
            MsgBox("File Not Exists.Please find the file named cardclient.conf and copy ACamd Editor besides it.", MsgBoxStyle.Critical, "Error")
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' SelectedItem is an Object compared late-bound, and the split below also relies on late
        ' binding.
        If ListBox1.SelectedItem <> "" Then
            Dim parts As String()
            ' Fields split by position. For "newcamd:h:10000:1/0000/0000:u:p:…", parts(1)="h",
            ' parts(2)="10000", parts(4)="u" and parts(5)="p"; field 3 and any later fields are
            ' not shown in the form.
            parts = ListBox1.SelectedItem.Split(":")
            ' Each recognised prefix selects a fixed combo index (0 to 3), so these indexes must
            ' match the combo's item order that Button3 matches by text. A line with any other
            ' prefix leaves the boxes unchanged.
            If parts(0) = "newcamd" Then
                ComboBox1.SelectedItem = ComboBox1.Items(0)
                host.Text = parts(1)
                port.Text = parts(2)
                username.Text = parts(4)
                password.Text = parts(5)
            End If

            ' A leading "#" is part of parts(0), so commented lines need their own branches.
            If parts(0) = "#newcamd" Then
                ComboBox1.SelectedItem = ComboBox1.Items(2)
                host.Text = parts(1)
                port.Text = parts(2)
                username.Text = parts(4)
                password.Text = parts(5)
            End If


            If parts(0) = "cccamn" Then
                ComboBox1.SelectedItem = ComboBox1.Items(1)
                host.Text = parts(1)
                port.Text = parts(2)
                username.Text = parts(4)
                password.Text = parts(5)
            End If

            If parts(0) = "#cccamn" Then
                ComboBox1.SelectedItem = ComboBox1.Items(3)
                host.Text = parts(1)
                port.Text = parts(2)
                username.Text = parts(4)
                password.Text = parts(5)
            End If
        End If
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' With an empty list the file is not opened, so an existing file is left untouched rather
        ' than truncated.
        If Not ListBox1.Items.Count = 0 Then
            ' This StreamWriter constructor overwrites the file, so the saved file holds exactly
            ' the current list in display order.
            Dim writed As StreamWriter = New StreamWriter("cardclient.conf")
            Dim loop1 As Integer

            ' Counts from 1, so the index is shifted down by one to address the zero-based Items
            ' collection.
            For loop1 = 1 To ListBox1.Items.Count
                writed.WriteLine(ListBox1.Items.Item(loop1 - 1))
            Next

            writed.Close()
            MsgBox("The file was saved successfully.", MsgBoxStyle.Information, "File Saved")
        Else
            MsgBox("No Server Data Save!", MsgBoxStyle.Exclamation, "No Data")
        End If

    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Removes by value, so when two lines are identical the first matching one goes, not
        ' necessarily the highlighted one.
        ListBox1.Items.Remove(ListBox1.SelectedItem)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Only the in-memory list is cleared; the file changes only if Button2 is used afterwards.
        ListBox1.Items.Clear()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim info As String

        ' Checks stop at the first failure, and only the empty-field checks move focus, to the box
        ' that needs input.
        If ComboBox1.Text = "" Then
            MsgBox("Please select your server type.", MsgBoxStyle.OkOnly, "Selection Error!")
            ComboBox1.Focus()
        ElseIf host.Text = "" Then
            MsgBox("Please enter Server Host/IP as all data is required", MsgBoxStyle.Exclamation, "Data Missing")
            host.Focus()
        ElseIf port.Text = "" Then
            MsgBox("Please enter Port Number as all data is required", MsgBoxStyle.Exclamation, "Data Missing")
            port.Focus()
        ElseIf username.Text = "" Then
            MsgBox("Please enter the Username as all data is required", MsgBoxStyle.Exclamation, "Data Missing")
            username.Focus()
        ElseIf password.Text = "" Then
            MsgBox("Please enter the Password as all data is required", MsgBoxStyle.Exclamation, "Data Missing")
            password.Focus()
        ElseIf (host.Text & port.Text & username.Text & password.Text).Contains(":") Then
            MsgBox("Please enter the data without "":"" as it separates the fields", MsgBoxStyle.Exclamation, "Data Error")
        Else
            ' Only these four exact combo texts produce a line. Any other text passes validation
            ' but adds nothing and shows no message.
            If ComboBox1.Text = "NewCamd" Then
                ' Line layout: prefix, host, port, a fixed third field, username, password, and
                ' for the newcamd forms a fixed trailing field.
                info = "newcamd:" & host.Text & ":" & port.Text & ":1/0000/0000:" & username.Text & ":" & password.Text & ":0102030405060708091011121314"
                ListBox1.Items.Add(info)
            End If

            If ComboBox1.Text = "CCCam" Then
                info = "cccamn:" & host.Text & ":" & port.Text & ":0/0000/0000:" & username.Text & ":" & password.Text
                ListBox1.Items.Add(info)
            End If

            ' The "(Comment)" choices write the same line with a leading "#", which the selection
            ' handler maps back to combo indexes 2 and 3.
            If ComboBox1.Text = "NewCamd(Comment)" Then
                info = "#newcamd:" & host.Text & ":" & port.Text & ":1/0000/0000:" & username.Text & ":" & password.Text & ":0102030405060708091011121314"
                ListBox1.Items.Add(info)
            End If

            If ComboBox1.Text = "CCCam(Comment)" Then
                info = "#cccamn:" & host.Text & ":" & port.Text & ":0/0000/0000:" & username.Text & ":" & password.Text
                ListBox1.Items.Add(info)
            End If

        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim info As String

        If ComboBox1.Text = "" Then
            MsgBox("Please select your server type.", MsgBoxStyle.OkOnly, "Selection Error!")
            ComboBox1.Focus()
        ElseIf host.Text = "" Then
            MsgBox("Please enter Server Host/IP as all data is required", MsgBoxStyle.Exclamation, "Data Missing")
            host.Focus()
        ElseIf port.Text = "" Then
            MsgBox("Please enter Port Number as all data is required", MsgBoxStyle.Exclamation, "Data Missing")
            port.Focus()
        ElseIf username.Text = "" Then
            MsgBox("Please enter the Username as all data is required", MsgBoxStyle.Exclamation, "Data Missing")
            username.Focus()
        ElseIf password.Text = "" Then
            MsgBox("Please enter the Password as all data is required", MsgBoxStyle.Exclamation, "Data Missing")
            password.Focus()
        ElseIf (host.Text & port.Text & username.Text & password.Text).Contains(":") Then
            MsgBox("Please enter the data without "":"" as it separates the fields", MsgBoxStyle.Exclamation, "Data Error")
        ElseIf ListBox1.SelectedIndex = -1 Then
            MsgBox("Please select the server line to edit.", MsgBoxStyle.Exclamation, "Selection Error!")
        Else
            If ComboBox1.Text = "NewCamd" Then
                info = "newcamd:" & host.Text & ":" & port.Text & ":1/0000/0000:" & username.Text & ":" & password.Text & ":0102030405060708091011121314"
                ' The old line is removed and the new one added, so an edited line moves to the
                ' end of the list, and the file order changes on the next save.
                ListBox1.Items.Remove(ListBox1.SelectedItem)
                ListBox1.Items.Add(info)
            End If

            If ComboBox1.Text = "CCCam" Then
                info = "cccamn:" & host.Text & ":" & port.Text & ":0/0000/0000:" & username.Text & ":" & password.Text
                ListBox1.Items.Remove(ListBox1.SelectedItem)
                ListBox1.Items.Add(info)
            End If

            If ComboBox1.Text = "NewCamd(Comment)" Then
                info = "#newcamd:" & host.Text & ":" & port.Text & ":1/0000/0000:" & username.Text & ":" & password.Text & ":0102030405060708091011121314"
                ListBox1.Items.Remove(ListBox1.SelectedItem)
                ListBox1.Items.Add(info)
            End If


            If ComboBox1.Text = "CCCam(Comment)" Then
                info = "#cccamn:" & host.Text & ":" & port.Text & ":0/0000/0000:" & username.Text & ":" & password.Text
                ListBox1.Items.Remove(ListBox1.SelectedItem)
                ListBox1.Items.Add(info)
            End If

        End If

    End Sub
End Class
