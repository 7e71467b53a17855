' Windows Forms under Mono wants one thread.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests that drive Form1 by showing it, finding its combo box, text box, label and button by name,
''' and checking what they show or do. The Kinds array lists folder kinds in the same order as the
''' combo's items, so the folder expected for item i is Environment.GetFolderPath(Kinds(i)). Each
''' test owns one form inside a Using block. The last test writes a shell script that leaves a
''' marker file when it runs.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Order must match the combo items checked below: item 0 maps to Kinds(0), and so on.
    ''' </summary>
    Private Shared ReadOnly Kinds As Environment.SpecialFolder() = {
        Environment.SpecialFolder.InternetCache, Environment.SpecialFolder.Cookies,
        Environment.SpecialFolder.History, Environment.SpecialFolder.Startup,
        Environment.SpecialFolder.Recent, Environment.SpecialFolder.StartMenu,
        Environment.SpecialFolder.ApplicationData, Environment.SpecialFolder.Favorites}

    ''' <summary>
    ''' Searches nested containers too. A missing name throws on index 0, and a control of another
    ''' type throws on the cast.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub StartListsTheKindsAndExplainsTheFirst()
        Using form As New Form1
            form.Show()
            Dim combo = Find(Of ComboBox)(form, "ComboBox1")
            Assert.Equal(New Object() {"インターネットキャッシュ", "インターネットクッキー", "インターネット履歴", "スタートアップ",
                                       "最近使用したファイル", "スタートメニュー", "アプリケーションデーター", "お気に入り"},
                         combo.Items.Cast(Of Object)().ToArray())
            Assert.Equal(0, combo.SelectedIndex)
            Assert.Equal(Environment.GetFolderPath(Kinds(0)), Find(Of TextBox)(form, "TextBox1").Text)
            Assert.StartsWith("インターネットエクスプローラーで閲覧した", Find(Of Label)(form, "Label1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAKindShowsItsFolderAndExplanation()
        Using form As New Form1
            form.Show()
            Dim combo = Find(Of ComboBox)(form, "ComboBox1")
            Dim box = Find(Of TextBox)(form, "TextBox1")
            Dim label = Find(Of Label)(form, "Label1")
            Dim explanations As New HashSet(Of String)
            ' From the last, as the first is already chosen.
            For index = Kinds.Length - 1 To 0 Step -1
                combo.SelectedIndex = index
                Assert.Equal(Environment.GetFolderPath(Kinds(index)), box.Text)
                explanations.Add(label.Text)
            Next
            ' A count equal to the number of kinds means every kind showed a different
            ' explanation.
            Assert.Equal(Kinds.Length, explanations.Count)

            ' Index 6 is ApplicationData, so after the unmatched text the box and label must still
            ' show that kind.
            combo.SelectedIndex = 6
            ' Text typed on Windows that matches no item leaves no item chosen; Mono keeps the last one.
            combo.SelectedIndex = -1
            combo.Text = "どれでもない"
            Assert.Equal(Environment.GetFolderPath(Kinds(6)), box.Text)
            Assert.StartsWith("アプリケーションの保存データ", label.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MoveStartsWhatTheBoxHolds()
        Dim folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(folder)
        Dim script = Path.Combine(folder, "run.sh")
        Dim mark = Path.Combine(folder, "mark")
        ' The script only touches the mark file, so the file existing proves the button ran it.
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch '" & mark & "'" & vbLf)
        ' Waits so the script is executable before the click starts it.
        Process.Start("chmod", "+x '" & script & "'").WaitForExit()
        Using form As New Form1
            form.Show()
            Dim box = Find(Of TextBox)(form, "TextBox1")
            Dim button = Find(Of Button)(form, "Button1")
            box.Text = script
            button.PerformClick()
            Dim waited = Stopwatch.StartNew()
            ' Polls every 100 ms for up to 10 seconds, since the started process runs on its own.
            While Not File.Exists(mark) AndAlso waited.ElapsedMilliseconds < 10000
                Threading.Thread.Sleep(100)
            End While
            Assert.True(File.Exists(mark))

            box.Text = ""
            ' With an empty box, clicking must not throw.
            Assert.Null(Record.Exception(Sub() button.PerformClick()))
        End Using
        Directory.Delete(folder, True)
    End Sub

End Class
