''' <summary>
''' Drives the real Form1 through its controls, with a temporary folder as the current one.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Captured as the field initializes, before the constructor switches folders, so Dispose can
    ''' put the original current directory back.
    ''' </summary>
    Private ReadOnly startFolder As String = Directory.GetCurrentDirectory()
    ''' <summary>
    ''' Each test instance gets its own uniquely named folder under the temp path, so the relative
    ''' "cardclient.conf" used by every test resolves there and never collides between tests.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly form As New Form1()
    Private ReadOnly list As ListBox = form.Controls("ListBox1")

    Public Sub New()
        ' This must happen before any click, since the tests expect the form to read and write
        ' cardclient.conf relative to the current directory.
        Directory.SetCurrentDirectory(folder)
        ' The form is shown because PerformClick only raises Click on a button that can be
        ' selected, which requires it to be visible.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        ' The original directory is restored before the delete, because a folder that is still
        ' current cannot be removed.
        Directory.SetCurrentDirectory(startFolder)
        Directory.Delete(folder, True)
    End Sub

    Private Function Items() As String()
        Return list.Items.Cast(Of String)().ToArray()
    End Function

    ' Clicks the button and returns the captions of the message boxes it showed, closing each one.
    Private Function Click(button As String) As List(Of String)
        Dim captions As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread and keeps ticking inside a message box's
        ' own modal loop, so it can close the box that PerformClick is blocked on.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms
                                        ' Only the first modal form is closed per tick, 50 ms
                                        ' apart, so a click that shows two boxes in turn yields
                                        ' both captions in order.
                                        If open.Modal Then
                                            captions.Add(open.Text)
                                            open.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        closer.Start()
        CType(form.Controls(button), Button).PerformClick()
        ' Disposing stops the timer once the click returns, so it cannot close windows opened
        ' later.
        closer.Dispose()
        Return captions
    End Function

    ''' <summary>
    ''' The fields go to host, port, username and password in that order; at least four values are
    ''' required.
    ''' </summary>
    Private Sub Fill(type As String, ParamArray fields As String())
        CType(form.Controls("ComboBox1"), ComboBox).SelectedItem = type
        form.Controls("host").Text = fields(0)
        form.Controls("port").Text = fields(1)
        form.Controls("username").Text = fields(2)
        form.Controls("password").Text = fields(3)
    End Sub

    <Fact>
    Public Sub LoadMakesOneItemPerLine()
        File.WriteAllLines("cardclient.conf", {"newcamd:a:1:1/0000/0000:u:p:01", "#cccamn:b:2:0/0000/0000:v:q"})
        Assert.Empty(Click("Button1"))
        Assert.Equal({"newcamd:a:1:1/0000/0000:u:p:01", "#cccamn:b:2:0/0000/0000:v:q"}, Items())
    End Sub

    <Fact>
    Public Sub LoadReportsAMissingOrEmptyFile()
        list.Items.Add("kept")
        ' With no file, the error box appears and the list keeps its old item; an empty file
        ' instead clears the list.
        Assert.Equal({"Error"}, Click("Button1"))
        Assert.Equal({"kept"}, Items())

        File.WriteAllText("cardclient.conf", "")
        Assert.Equal({"No Data"}, Click("Button1"))
        Assert.Empty(Items())
    End Sub

    <Fact>
    Public Sub SelectingALineFillsTheFieldsForEachKind()
        Dim kinds = {"newcamd", "cccamn", "#newcamd", "#cccamn"}
        Dim types = {"NewCamd", "CCCam", "NewCamd(Comment)", "CCCam(Comment)"}
        For i = 0 To 3
            ' For example, i = 1 builds "cccamn:h1:11:0/0000/0000:u1:p1", which should select
            ' "CCCam" and fill h1, 11, u1 and p1.
            list.Items.Add(kinds(i) & ":h" & i & ":1" & i & ":0/0000/0000:u" & i & ":p" & i)
            list.SelectedIndex = i
            Assert.Equal(types(i), form.Controls("ComboBox1").Text)
            Assert.Equal({"h" & i, "1" & i, "u" & i, "p" & i},
                         {form.Controls("host").Text, form.Controls("port").Text, form.Controls("username").Text, form.Controls("password").Text})
        Next
    End Sub

    <Fact>
    Public Sub AddAppendsTheLineOfTheChosenType()
        For Each type In {"NewCamd", "CCCam", "NewCamd(Comment)", "CCCam(Comment)"}
            Fill(type, "h", "1", "u", "p")
            Assert.Empty(Click("Button3"))
        Next
        ' Newcamd lines get "1/0000/0000" and the long trailing field, while cccamn lines get
        ' "0/0000/0000" and nothing after the password.
        Assert.Equal({"newcamd:h:1:1/0000/0000:u:p:0102030405060708091011121314", "cccamn:h:1:0/0000/0000:u:p",
                      "#newcamd:h:1:1/0000/0000:u:p:0102030405060708091011121314", "#cccamn:h:1:0/0000/0000:u:p"}, Items())
    End Sub

    <Fact>
    Public Sub AddWithoutTypeOrFieldWarnsAndAddsNothing()
        ' No type has been chosen yet; the second click then has a type but an empty password.
        Assert.Equal({"Selection Error!"}, Click("Button3"))
        Fill("CCCam", "h", "1", "u", "")
        Assert.Equal({"Data Missing"}, Click("Button3"))
        Assert.Empty(Items())
    End Sub

    <Fact>
    Public Sub EditMovesTheNewLineToTheEnd()
        list.Items.AddRange({"cccamn:a:1:0/0000/0000:u:p", "cccamn:b:2:0/0000/0000:v:q"})
        list.SelectedIndex = 0
        form.Controls("host").Text = "c"
        Assert.Empty(Click("Button4"))
        ' The edited line is removed from its place and the rebuilt one is appended after the
        ' remaining items.
        Assert.Equal({"cccamn:b:2:0/0000/0000:v:q", "cccamn:c:1:0/0000/0000:u:p"}, Items())
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedLine()
        list.Items.AddRange({"a", "b"})
        list.SelectedIndex = 1
        Click("Button5")
        Assert.Equal({"a"}, Items())
    End Sub

    <Fact>
    Public Sub NewFileEmptiesTheList()
        list.Items.Add("a")
        Click("Button7")
        Assert.Empty(Items())
    End Sub

    <Fact>
    Public Sub SaveWritesOneLineAnItem()
        list.Items.AddRange({"a", "b"})
        Assert.Equal({"File Saved"}, Click("Button2"))
        Assert.Equal({"a", "b"}, File.ReadAllLines("cardclient.conf"))
    End Sub

    <Fact>
    Public Sub SaveOfAnEmptyListLeavesTheFile()
        File.WriteAllText("cardclient.conf", "old")
        Assert.Equal({"No Data"}, Click("Button2"))
        ' An empty list writes nothing, so the old contents survive.
        Assert.Equal("old", File.ReadAllText("cardclient.conf"))
    End Sub

    <Fact>
    Public Sub AboutOpensForm2()
        Click("Button6")
        ' Click closes only modal windows, so the test can pass only if Form2 stays open; the test
        ' then finds it and closes it itself.
        Dim about = Application.OpenForms.OfType(Of Form2)().Single()
        Assert.Equal("About", about.Text)
        about.Close()
    End Sub
End Class
