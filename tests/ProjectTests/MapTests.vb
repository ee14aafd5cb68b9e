Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Each test drives formMain in-process through its controls and checks the results against the
''' bytes of a temporary map file that the test builds and deletes itself.
''' </summary>
Public Class MapTests
    ''' <summary>
    ''' Both offsets are used minus one as zero-based stream positions, so each constant is a
    ''' one-based position in the map file.
    ''' </summary>
    Private Const MessageOffset As Long = 24668344
    Private Const NameOffset As Long = 470

    Private Shared Function MakeMap(mapName As String, message As String) As String
        ' The random prefix keeps every run's file distinct, and CreateNew throws rather than
        ' overwrite an existing file.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & "-" & mapName & ".map")
        Using stream As New FileStream(path, FileMode.CreateNew)
            ' SetLength zero-fills the new file to MessageOffset + 64 bytes, so everything except
            ' the name and message written below is zero.
            stream.SetLength(MessageOffset + 64)
            stream.Position = NameOffset - 1
            ' ASCII gives one byte per character, so mapName.Length bytes are written.
            stream.Write(Text.Encoding.ASCII.GetBytes(mapName), 0, mapName.Length)
            stream.Position = MessageOffset - 1
            stream.Write(Text.Encoding.ASCII.GetBytes(message), 0, message.Length)
        End Using
        Return path
    End Function

    ' Clicks the button and closes every message box it shows, returning their captions.
    Private Shared Function ClickAndCloseMessages(form As Form, button As Button) As List(Of String)
        Dim captions As New List(Of String)
        ' This Windows Forms timer ticks on the UI thread while the modal message box is pumping
        ' messages, so it can close the box that PerformClick is blocked on.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' ToList takes a snapshot, because Close removes forms from
                                       ' OpenForms. Any open form other than the test's own form
                                       ' counts as a message box.
                                       For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                           captions.Add(box.Text)
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            ' PerformClick returns only after every modal box has been closed, so the captions
            ' list is complete when it is returned.
            button.PerformClick()
        End Using
        Return captions
    End Function

    <Fact>
    Public Sub OpenMapShowsMessageNameAndPath()
        Dim path As String = MakeMap("deltatap", "You assassinated the test map!!")
        Using form As New H_Name.formMain()
            form.Show()
            form.txtFilePath.Text = path
            form.btnOpen.PerformClick()
            Assert.Equal("You assassinated the test map!!", form.txtAssassinate.Text)
            Assert.Equal("deltatap", form.statusLblMapName.Text)
            Assert.Equal(path, form.statusLblMapFilePath.Text)
        End Using
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub OpenMapRefusesAMissingFile()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".map")
        Using form As New H_Name.formMain()
            form.Show()
            form.txtFilePath.Text = path
            ' Exactly one box captioned "Error" is expected, and the status must still show no
            ' map.
            Assert.Equal({"Error"}, ClickAndCloseMessages(form, form.btnOpen))
            Assert.Equal("(No Map)", form.statusLblMapName.Text)
        End Using
        ' Refusing the path must not create the file.
        Assert.False(File.Exists(path))
    End Sub

    <Fact>
    Public Sub SaveMapWritesOnlyTheMessage()
        Dim path As String = MakeMap("deltatap", "You assassinated the test map!!")
        Dim expected As Byte() = File.ReadAllBytes(path)
        Using form As New H_Name.formMain()
            form.Show()
            form.txtFilePath.Text = path
            form.btnOpen.PerformClick()
            form.txtAssassinate.Text = "Killed by the saved test messag"
            Assert.Equal({"Map Saved"}, ClickAndCloseMessages(form, form.btnSave))
        End Using
        ' The original message and this one are both 31 characters, so only that byte range
        ' changes. The position 24668343 fits in an Integer.
        Text.Encoding.ASCII.GetBytes("Killed by the saved test messag").CopyTo(expected, CInt(MessageOffset - 1))
        Assert.True(expected.SequenceEqual(File.ReadAllBytes(path)))
        File.Delete(path)
    End Sub

    <Theory>
    <InlineData("no map opened", "Error")>
    <InlineData("wrong length", "Error: Unable To Save The Map")>
    <InlineData("other map", "HName")>
    <InlineData("other map, short path", "HName")>
    Public Sub SaveMapRefusesAndLeavesTheFile(refusal As String, caption As String)
        ' The "other map" cases embed "othermap" instead of "deltatap" as the map name.
        Dim path As String = MakeMap(If(refusal.StartsWith("other map"), "othermap", "deltatap"), "You assassinated the test map!!")
        Dim original As Byte() = File.ReadAllBytes(path)
        Using form As New H_Name.formMain()
            form.Show()
            form.txtFilePath.Text = path
            If refusal <> "no map opened" Then form.btnOpen.PerformClick()
            If refusal = "other map, short path" Then form.txtFilePath.Text = "o.map"
            ' "Too short a message" is 19 characters against the original 31, which triggers the
            ' length refusal. The other cases keep a 31-character message so that only their named
            ' condition differs.
            form.txtAssassinate.Text = If(refusal = "wrong length", "Too short a message", "Killed by the saved test messag")
            Assert.Equal({caption}, ClickAndCloseMessages(form, form.btnSave))
        End Using
        ' Every refusal must leave the file byte-for-byte unchanged.
        Assert.True(original.SequenceEqual(File.ReadAllBytes(path)))
        File.Delete(path)
    End Sub
End Class
