''' <summary>
''' グリッド穴あけ用の RML-1 を作成する。
''' </summary>
Public Class XYD
    ''' <summary>
    ''' (x1, y1) から x, y ピッチで横 m 個・縦 n 個の穴をあける RML-1 を FileName へ書き出す。
    ''' 座標は MType 40 なら 1/100mm、20 なら 1/40mm 単位に丸める。
    ''' z1:深さ(負)、z2:ツール逃げ高さ、vz:切込み速度 mm/sec、rpm:スピンドル回転数
    ''' </summary>
    Public Shared Sub ArrayDrill(ByVal MType As Integer, ByVal m As Integer, ByVal n As Integer, _
            ByVal x As Double, ByVal y As Double, ByVal x1 As Double, ByVal y1 As Double, _
            ByVal FileName As String, ByVal rpm As Integer, ByVal z1 As Double, ByVal z2 As Double, _
            ByVal vz As Double)
        '1mmあたりのステップ数
        Dim Res As Integer = 40
        If MType = 40 Then Res = 100
        '初期化、絶対座標、Z速度、回転数、Z上下位置、スピンドルON
        Dim Rml As String = "IN;" & vbCrLf & "PA;" & vbCrLf & "!VZ" & vz & ";" & vbCrLf & _
            "!RC" & rpm & ";" & vbCrLf & "!PZ" & CInt(z1 * Res) & "," & CInt(z2 * Res) & ";" & vbCrLf & _
            "!MC1;" & vbCrLf
        Dim i As Integer
        Dim j As Integer
        For j = 0 To n - 1
            For i = 0 To m - 1
                '移動して切込み、逃げる
                Dim Pos As String = CInt((x1 + i * x) * Res) & "," & CInt((y1 + j * y) * Res) & ";" & vbCrLf
                Rml = Rml & "PU" & Pos & "PD" & Pos & "PU" & Pos
            Next
        Next
        'スピンドルOFF
        Rml = Rml & "!MC0;" & vbCrLf
        System.IO.File.WriteAllText(FileName, Rml)
    End Sub
End Class
