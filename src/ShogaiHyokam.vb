''' <summary>
''' Prevents a second copy from running in the same user session, then runs the start routine on
''' shogaiHyokaf01, shows fShogaiHyoka modally and calls its end routine once the dialog returns.
''' When the start routine returns False, the app exits without showing the form.
''' </summary>
Module ShogaiHyokam

    Public Sub Main()


        Application.EnableVisualStyles()
        ' 起動元のプロセスを取得する
        Dim myProcess As Process = Process.GetCurrentProcess()
        ' 同じ名前で起動しているプロセスを取得する
        Dim ps As Process() = Process.GetProcessesByName(myProcess.ProcessName)

        Dim iRecNo As Integer = 0
        '同じ名の実行ファイル名が一つより大きい場合は、多重起動と判定
        If ps.Length > 1 Then
            Dim p As Process
            For Each p In ps
                'すべてのプロセスをチェックし、同じセッションか調べる
                If p.SessionId = myProcess.SessionId Then
                    '同じセッションのプロセスが見つかった
                    iRecNo = iRecNo + 1
                End If
            Next p

            ' The current process counts itself, so more than 1 means another copy is running in
            ' this session; one copy here plus two elsewhere gives a ps.Length of 3 but an iRecNo
            ' of 1.
            If iRecNo > 1 Then
                MsgBox("多重起動はできません", MsgBoxStyle.OkOnly, "多重起動チェック")
                Exit Sub
            End If

        End If

        Dim fShogaiHyoka As shogaiHyokaf01 = New shogaiHyokaf01

        '初期処理を行う
        If shogaiHyokaf01.pufnc_Start() Then
            '初期処理が終了した  メニュー選択へ
            fShogaiHyoka.ShowDialog()
        Else
            '初期処理に失敗した  アプリケーションを終了する
            shogaiHyokaf01.Close()
            ' Leaving here skips pusub_End, so the end routine runs only after a successful start.
            Exit Sub
        End If

        '終了処理を行う
        fShogaiHyoka.pusub_End()

        'アプリケーションを終了する
        fShogaiHyoka.Close()

    End Sub
End Module
