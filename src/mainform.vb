''' <summary>
''' Lists the installed printers and sends raw data to the one picked in ListBox1, either a file
''' chosen in a dialog or the text in TextBox2. Button3 passes the form's machine and drill fields
''' to XYD.ArrayDrill with drill.prn beside the application, then loads that file into TextBox2, so
''' Button2 can send the result. Both send paths take the printer name from ListBox1.Text and stop
''' with a message when it is empty.
''' </summary>
Public Class mainform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The file dialog opens before the printer check, so with no printer selected the user picks a
    ''' file first and only then sees the message.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim OpenFileDialog1 As New OpenFileDialog
        '[開く]ダイアログを表示する
        If OpenFileDialog1.ShowDialog(Me) =
            System.Windows.Forms.DialogResult.OK Then
            'OKボタンがクリックされたとき
            '選択先機のIP,FileNameを取得
            Dim IpPrinter As String = ListBox1.Text
            'プリンタ未選択時対策
            If IpPrinter = "" Then
                MsgBox("プリンタが選択されていません。" & vbCr & "選択して再度実行してください。")
                Exit Sub
            End If
            Dim FileName As String = OpenFileDialog1.FileName

            RawPrinterHelper.SendFileToPrinter( _
                IpPrinter, FileName)
        End If
    End Sub
    ''' <summary>
    ''' Printers are added in InstalledPrinters index order, and checking MDX20 here makes ChkMtype
    ''' return 20 until MDX40 is checked.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'プリンタ一覧表示の設定
        '表示開始位置
        Dim i As Integer = 0
        'インストールされているプリンタの数ぶんループ
        For i = 0 To _
                System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
            'プリンタ名を取得
            Dim PrinterName As String = _
                System.Drawing.Printing.PrinterSettings.InstalledPrinters(i)
            'プリンタ名をListBox1に追加
            ListBox1.Items.Add(PrinterName)
        Next

        'MDX20にデフォルトでチェックをいれる
        MDX20.Checked = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '選択先機のIPを取得
        Dim IpPrinter As String = ListBox1.Text
        'プリンタ未選択時対策
        If IpPrinter = "" Then
            MsgBox("プリンタが選択されていません。" & vbCr & "選択して再度実行してください。")
            Exit Sub
        End If

        Dim CmdStr As String = TextBox2.Text
        ' After Button3 has run, TextBox2 holds the contents of drill.prn, so this sends that
        ' output unless it was edited.
        RawPrinterHelper.SendStringToPrinter(IpPrinter, CmdStr)

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        TextBox1.Text = ListBox1.Text
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '一時作成ファイルのアドレス
        Dim FileName As String = My.Application.Info.DirectoryPath & "\drill.prn"
        ' z1.Text is converted to a number and negated, so "2" is passed as -2, and non-numeric
        ' text raises an error before ArrayDrill is called.
        XYD.ArrayDrill(ChkMtype(), m.Text, n.Text, x.Text, y.Text, x1.Text, y1.Text, FileName, rpm.Text, z1.Text * -1, z2.Text, vz.Text)
        'レポート
        '出力結果をオペレータへ投稿
        TextBox2.Text = System.IO.File.ReadAllText(FileName)
        MsgBox("完了しました。")
    End Sub

    Public Function ChkMtype() As Integer
        '機種の選択状況から適当なMTypeを返す
        'MType:ミリング機種指定 40=標準40W 20=15/20W
        Dim MType As Integer
        ' Any state without MDX40 checked, including no option checked, gives 20.
        If MDX40.Checked = True Then
            MType = 40
        Else
            MType = 20
        End If
        Return MType
    End Function
End Class
