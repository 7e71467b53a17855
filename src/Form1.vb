''' <summary>
''' Lets the user pick one of eight special folders, shows its path and a Japanese description, and
''' opens that folder on request. Loading fills the combo box and selects the first entry. Each
''' change of the combo text maps the selected index to a folder path and a description. The button
''' then starts a process on whatever path the text box holds.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '選択項目を追加
        Try
            ' The order of these items must match the Case numbers in ComboBox1_TextChanged,
            ' because that handler picks the folder by index alone; inserting an item here shifts
            ' every later folder.
            With Me.ComboBox1.Items 'コンボボックスの
                '項目を追加
                .Add("インターネットキャッシュ")
                .Add("インターネットクッキー")
                .Add("インターネット履歴")
                .Add("スタートアップ")
                .Add("最近使用したファイル")
                .Add("スタートメニュー")
                .Add("アプリケーションデーター")
                .Add("お気に入り")
            End With
            '初期の選択項目のインデックスを決定（ここでは最初の選択項目を初期表示）
            Me.ComboBox1.SelectedIndex = 0
        Catch ex As Exception 'エラーが起きたとき
        End Try
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged
        Try
            ' An index with no Case, such as -1 when nothing is selected, leaves the text box and
            ' label holding their previous values.
            Select Case ComboBox1.SelectedIndex
                Case 0
                    Me.TextBox1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.InternetCache)
                    Me.Label1.Text = "インターネットエクスプローラーで閲覧した" & vbLf & "ホームページのデータが保存されています。"
                Case 1
                    Me.TextBox1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.Cookies)
                    Me.Label1.Text = "インターネットエクスプローラーの クッキーが保存されています" & vbLf & "クッキーとはホームページを表示する上での設定データで、" & vbLf & "クッキーが利用されたホームページのみ読み込みできます。"
                Case 2
                    Me.TextBox1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.History)
                    Me.Label1.Text = "インターネットエクスプローラーの閲覧したホームページのアドレスが" & vbLf & "ショートカットとして保存されています"
                Case 3
                    Me.TextBox1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.Startup)
                    Me.Label1.Text = "ここにショートカットを登録するとウインドウズ起動時に" & vbLf & "アプリケーションが実行されます"
                Case 4
                    Me.TextBox1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.Recent)
                    Me.Label1.Text = "最近使ったファイルの履歴がショートカットとして保存されています"
                Case 5
                    Me.TextBox1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.StartMenu)
                    Me.Label1.Text = "スタートメニューに登録されているファイルが保存されています。" & vbLf & "ここのファイルを登録すると、左下の「スタート」をクリックした時の" & vbLf & "メニューに追加されます。"
                Case 6
                    Me.TextBox1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
                    Me.Label1.Text = "アプリケーションの保存データがある場所です" & vbLf & "メールソフトの受信データなどの他、" & vbLf & "メディアプレイヤーの履歴などもここに残っています"
                Case 7
                    Me.TextBox1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
                    Me.Label1.Text = "インターネットエクスプローラーの" & vbLf & "お気に入りがショートカットとして保存されています"
            End Select
        Catch ex As Exception 'エラーが起きたとき
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' This uses the text box contents, which the user may have edited, rather than the
            ' selection; any exception is caught and dropped, so a failed start shows nothing.
            System.Diagnostics.Process.Start(Me.TextBox1.Text)
        Catch ex As Exception
        End Try
    End Sub

End Class
