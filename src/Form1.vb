''' <summary>
''' Runs a reel-style number draw: a radio button picks a game of three to seven reels, and each of
''' five draw buttons spins them until Timer10 fires after NumericUpDown1's seconds. Each reel's
''' timer keeps drawing a random number into its LotoN field and showing the matching bitmap; in
''' games of five or more reels CALLRsetNo re-spins duplicates until all differ. A used button stays
''' locked about four hours, judged by CALLmatiTimA from the StartTim fields, and the program exits
''' when startup or a game switch finds all five locked. Press times, window position and spin
''' length persist in an INI file read at load and written on close.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Version text of this build, read from Label2 before the INI file is loaded.
    ''' </summary>
    Private LatestVer As String
    ''' <summary>
    ''' Folder of the executable. The INI file and the reel images are read from here.
    ''' </summary>
    Private MySoft_Path As String = Application.StartupPath        'MySoft環境のパス
    ''' <summary>
    ''' Full path of the INI file; each load and save rebuilds it from MySoft_Path before use.
    ''' </summary>
    Private MySoft_INI As String                                '環境関連を格納するPath+File名
    Private WeekA As String
    Private WeekB As String
    ''' <summary>
    ''' Game-mode flags holding "ON" or "OFF". Each radio-button handler sets exactly one of the
    ''' five to "ON"; the click and tick handlers test them in the order NoZ3, NoZ4, MiniLotoNO,
    ''' Loto6NO, Loto7NO, so the first "ON" decides the reel count. Before any handler runs all are
    ''' Nothing and no test matches.
    ''' </summary>
    Private MiniLotoNO As String
    Private Loto6NO As String
    Private Loto7NO As String
    Private NoZ3 As String
    Private NoZ4 As String
    Private SoftSearchEXE As String 'EXE名
    ''' <summary>
    ''' Saved in the INI file and compared hour by hour in CALLmatiTimA to lock the matching draw
    ''' button. It stays DateTime.MinValue when the INI file has no such key, which counts as long
    ''' ago and leaves the button free.
    ''' </summary>
    Private StartTim1 As DateTime 'くじ開始ﾎﾞﾀﾝを押した時
    Private StartTim2 As DateTime 'くじ開始ﾎﾞﾀﾝを押した時
    Private StartTim3 As DateTime 'くじ開始ﾎﾞﾀﾝを押した時
    Private StartTim4 As DateTime 'くじ開始ﾎﾞﾀﾝを押した時
    Private StartTim5 As DateTime 'くじ開始ﾎﾞﾀﾝを押した時
    ''' <summary>
    ''' Enabled state of each draw button as "True"/"False" text for the INI file; "True" where
    ''' the file lacks the key.
    ''' </summary>
    Private ButtonV1 As String = "True" 'TEXT時
    Private ButtonV2 As String = "True" 'TEXT時
    Private ButtonV3 As String = "True" 'TEXT時
    Private ButtonV4 As String = "True" 'TEXT時
    Private ButtonV5 As String = "True" 'TEXT時
    Private TextBK1 As String 'ﾎﾞﾀﾝの色
    Private TextBK2 As String 'ﾎﾞﾀﾝの色
    Private TextBK3 As String 'ﾎﾞﾀﾝの色
    Private TextBK4 As String 'ﾎﾞﾀﾝの色
    Private TextBK5 As String 'ﾎﾞﾀﾝの色
    ''' <summary>
    ''' Spin length in seconds. It is 10 until the INI file supplies a value; values below 9 or
    ''' above 61 are replaced by 20 before they reach NumericUpDown1.
    ''' </summary>
    Private KaitenTim As Integer = 10
    ''' <summary>
    ''' Current number on each reel; LotoN pairs with TimerN and PictureBoxN. Timer ticks write
    ''' these, CALLRsetNo compares them and Timer10_Tick redraws the pictures from them.
    ''' </summary>
    Private Loto1 As Integer
    Private Loto2 As Integer
    Private Loto3 As Integer
    Private Loto4 As Integer
    Private Loto5 As Integer
    Private Loto6 As Integer
    Private Loto7 As Integer
    Private Loto8 As Integer
    ''' <summary>
    ''' Path of the "-.bmp" placeholder that blanks every reel before a draw.
    ''' </summary>
    Private LotoNo0 As String
    Private Loto8_p As Integer
    ''' <summary>
    ''' Sets a fixed size and position, loads the INI file, corrects position and size, blanks the
    ''' reels, prepares the spin-length control and then leaves every draw button disabled. A
    ''' missing "-.bmp" in the startup folder makes Image.FromFile throw here.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting position and size before loading; LOAD_ini_File may move the window through its
        ' Left and Top keys.
        Me.Left = 10
        Me.Top = 10
        Me.Width = 343
        Me.Height = 487

        ' Taken before LOAD_ini_File, which overwrites Label2.Text with the Version stored in the
        ' INI file. Comparing the two afterwards is how an older INI file is detected.
        LatestVer = Label2.Text

        'フォルダーが存在するかを調べる(存在する場合True)
        If System.IO.Directory.Exists(MySoft_Path) = False Then
            'フォルダーが存在しない
            'フォルダーを作成する
            System.IO.Directory.CreateDirectory(MySoft_Path)
        Else
            'フォルダーが存在する場合
        End If

        '待機中
        System.Threading.Thread.Sleep(1000)

        'ini ファイルの internal設定を読み込む
        LOAD_ini_File()


        'Window位置の補正
        If Me.Left < 0 Then
            ' A position read from the INI file is pulled back to 10 on each axis that falls
            ' outside 0 to 2000 horizontally or 0 to 1000 vertically, e.g. Left = -30 or Top =
            ' 1200; each axis is checked separately.
            Me.Left = 10
        End If
        If Me.Top < 0 Then
            Me.Top = 10
        End If
        If Me.Left > 2000 Then
            Me.Left = 10
        End If
        If Me.Top > 1000 Then
            Me.Top = 10
        End If

        'window大きさの補正
        Me.Width = 343
        ' The conversion and new-file paths of LOAD_ini_File set 340 by 510, so the size is forced
        ' back to 343 by 487 here.
        Me.Height = 487

        '画面の初期化
        LotoNo0 = System.IO.Path.Combine(MySoft_Path, "-.bmp")
        ' Every reel starts on the placeholder image.
        PictureBox1.Image = System.Drawing.Image.FromFile(LotoNo0)
        PictureBox2.Image = System.Drawing.Image.FromFile(LotoNo0)
        PictureBox3.Image = System.Drawing.Image.FromFile(LotoNo0)
        PictureBox4.Image = System.Drawing.Image.FromFile(LotoNo0)
        PictureBox5.Image = System.Drawing.Image.FromFile(LotoNo0)
        PictureBox6.Image = System.Drawing.Image.FromFile(LotoNo0)
        PictureBox7.Image = System.Drawing.Image.FromFile(LotoNo0)

        ' Range of the spin-length control in seconds; the draw buttons later multiply the value
        ' by 1000, e.g. 20 becomes 20000 ms for Timer10.
        NumericUpDown1.Minimum = 10
        NumericUpDown1.Maximum = 60

        ' Same clamp as in LOAD_ini_File: a stored 5 or 75 becomes 20, while 9 to 61 pass
        ' unchanged.
        If KaitenTim < 9 Then '補正 
            KaitenTim = 20 '補正
        End If
        If KaitenTim > 61 Then '補正
            KaitenTim = 20 '補正
        End If
        NumericUpDown1.Value = KaitenTim

        ' Shows today's date; Timer12_Tick later moves it to the current date and time.
        DateTimePicker1.Value = Date.Today

        'くじ開始ボタンの使用可能個数の表示
        CALLmatiTimA()

        'ボタン非活性化からスタート
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False

        ' Together with the lines above, this overrides what CALLmatiTimA just set, so no draw can
        ' start until a radio-button handler re-runs CALLbotanON and CALLmatiTimA for a chosen
        ' game. The earlier call still matters: through CALLmatiTimB it ends the program when all
        ' five buttons are locked.
        Button1.BackColor = Color.FromKnownColor(KnownColor.Control)
        Button2.BackColor = Color.FromKnownColor(KnownColor.Control)
        Button3.BackColor = Color.FromKnownColor(KnownColor.Control)
        Button4.BackColor = Color.FromKnownColor(KnownColor.Control)
        Button5.BackColor = Color.FromKnownColor(KnownColor.Control)

    End Sub
    ''' <summary>
    ''' Reads key=value lines from the INI file into fields and controls, then handles two cases: a
    ''' Version value that differs from this build triggers an immediate rewrite, and a missing file
    ''' (error 53) makes a new one from defaults. Other exceptions produce no message; the Finally
    ''' closes the reader.
    ''' </summary>
    Private Sub LOAD_ini_File()
        Dim iniFile As String = "\Loto_1010p_Ver20xxxxxx.ini"
        Dim commandVar As String 'INIファイルの入力文字列
        ' Holds the pieces of the current line; Split replaces this 17-slot array on the first
        ' data line.
        Dim partVar() As String = New String(16) {} 'INIファイルの入力パートの変数
        Dim sepaVar As String = "="
        Dim sr As System.IO.StreamReader = Nothing 'ファイル操作

        Try
            'exeファイルのファイル名
            MySoft_INI = MySoft_Path & "\Loto_1010p.ini"
            'ファイルを開く
            sr = New System.IO.StreamReader(MySoft_INI)

            'ファイルを読み込む
            While (sr.Peek() > -1)
                'ファイルの中身を読み込む
                commandVar = sr.ReadLine
                ' Lines starting with "[" are section headers and are skipped, as are lines
                ' without "=". Keys are matched by name only, so the order and grouping of sections
                ' do not matter.
                If Mid(commandVar, 1, 1) <> "[" And commandVar.Contains(sepaVar) Then     '[]で囲まれた行はカテゴリ。処理している複数行データの区切りと判断
                    '   読み込んだ1行を区切る
                    partVar = commandVar.Split(sepaVar)
                    '   項目に「=」が含まれていることを考慮
                    For num As Integer = 2 To partVar.Length - 1
                        ' Rejoins the pieces after the first "=", so "Key=a=b" yields partVar(0) =
                        ' "Key" and partVar(1) = "a=b".
                        partVar(1) = partVar(1) & sepaVar & partVar(num)

                    Next

                    ' Unknown keys fall to Case Else and are ignored; a key that appears twice
                    ' keeps its last value.
                    Select Case partVar(0)

                        Case "Version"
                            ' Overwrites the build's version text; the comparison after the loop
                            ' relies on LatestVer having been taken first.
                            Label2.Text = partVar(1)

                        Case "Left"
                            ' Convert.ToInt32 throws on non-numeric text; that exception lands in
                            ' the Catch below, which only reacts to error 53, so the rest of the
                            ' file is not read and the button states below are not applied.
                            Me.Left = Convert.ToInt32(partVar(1))

                        Case "Top"
                            Me.Top = Convert.ToInt32(partVar(1))

                        Case "StartTim1"
                            ' The text becomes a DateTime by implicit conversion, so it must be in
                            ' a form the current culture parses, which is the form SAVE_ini_File
                            ' writes.
                            StartTim1 = partVar(1)

                        Case "StartTim2"
                            StartTim2 = partVar(1)

                        Case "StartTim3"
                            StartTim3 = partVar(1)

                        Case "StartTim4"
                            StartTim4 = partVar(1)

                        Case "StartTim5"
                            StartTim5 = partVar(1)

                        Case "ButtonV1"
                            ' Kept as text until the loop ends; the Enabled assignments below
                            ' convert it to Boolean.
                            ButtonV1 = partVar(1)

                        Case "ButtonV2"
                            ButtonV2 = partVar(1)

                        Case "ButtonV3"
                            ButtonV3 = partVar(1)

                        Case "ButtonV4"
                            ButtonV4 = partVar(1)

                        Case "ButtonV5"
                            ButtonV5 = partVar(1)

                        Case "KaitenTim"
                            ' Converted from text to Integer and shown at once; the range clamp is
                            ' applied afterwards, in the conversion and new-file paths and in
                            ' Form1_Load.
                            KaitenTim = partVar(1)
                            NumericUpDown1.Value = KaitenTim

                        Case Else

                    End Select

                End If
            End While

            ' Text such as "True" or "False" converts to Boolean here; a key missing from the file
            ' leaves the "True" default. Form1_Load disables all five buttons again after this.
            Button1.Enabled = ButtonV1
            Button2.Enabled = ButtonV2
            Button3.Enabled = ButtonV3
            Button4.Enabled = ButtonV4
            Button5.Enabled = ButtonV5


            'ファイルを閉じる
            sr.Close()

            ' True only when the INI file had a Version line that differs from this build's label.
            ' A file without that line leaves Label2.Text unchanged and counts as current. The
            ' file is then rewritten with the new version, so this runs once.
            If Label2.Text <> LatestVer Then

                Dim oldVer As String = Label2.Text
                Select Case oldVer
                    Case Label2.Text
                        iniFile = "Loto_1010p_Ver20xxxxxx.ini"
                    Case Else
                        iniFile = "Loto_1010p_Ver20xxxxxx.ini"
                End Select

                MsgBox(" Loto_1010p.ini ファイル を 新しいファイルにに変換して" & vbCrLf &
               "　　　" & "古いファイルは " & iniFile & " に変更します。")

                'iniファイルのバージョンUPアップを最新にする
                Label2.Text = LatestVer
                ' The window is reset to (10, 10) at 340 by 510 before saving, so the rewritten
                ' file stores Left=10 and Top=10.
                Me.Left = 10
                Me.Top = 10
                Me.Width = 340
                Me.Height = 510
                '待機中
                System.Threading.Thread.Sleep(1000)
                'exeファイルのファイル名
                MySoft_INI = MySoft_Path & "\Loto_1010p.ini"
                'ファイルへ書き込む
                SAVE_ini_File()

                ' These run after SAVE_ini_File, so the rewritten file keeps the button states
                ' that were read from the old one.
                Button1.Enabled = True
                Button2.Enabled = True
                Button3.Enabled = True
                Button4.Enabled = True
                Button5.Enabled = True

                If KaitenTim < 9 Then '補正 
                    KaitenTim = 20 '補正
                End If
                If KaitenTim > 61 Then '補正
                    KaitenTim = 20 '補正
                End If
                NumericUpDown1.Value = KaitenTim

            End If

        Catch ex As Exception
            ' Visual Basic error 53 is "File not found", raised when the StreamReader cannot open
            ' the INI file; the file is then created from the current defaults. Any other error
            ' leaves the form with whatever values were read before it.
            If Err.Number = 53 Then
                MsgBox(" Loto_1010p.ini ファイルが確認できませんでした。" & vbCrLf &
                " 　　　　　　　　　　　　　　　　新規で作成します。")
                ' Same defaults as the conversion path: window at (10, 10) sized 340 by 510, all
                ' buttons enabled, spin length clamped, then the file is written. The StartTim
                ' fields are still DateTime.MinValue here, so the new file records that value for
                ' all five.
                Me.Left = 10
                Me.Top = 10
                Me.Width = 340
                Me.Height = 510
                Button1.Enabled = True
                Button2.Enabled = True
                Button3.Enabled = True
                Button4.Enabled = True
                Button5.Enabled = True

                If KaitenTim < 9 Then '補正 
                    KaitenTim = 20 '補正
                End If
                If KaitenTim > 61 Then '補正
                    KaitenTim = 20 '補正
                End If
                NumericUpDown1.Value = KaitenTim
                '待機中
                System.Threading.Thread.Sleep(1000)
                'exeファイルのファイル名
                MySoft_INI = MySoft_Path & "\Loto_1010p.ini"
                'ファイルへ書き込む
                SAVE_ini_File()

            Else
            End If

        Finally
            'ファイルを閉じる
            If Not (sr Is Nothing) Then
                ' Closes the reader on every path, including after an exception partway through
                ' the file; on the normal path Close has already run and calling it again has no
                ' further effect.
                sr.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Writes every setting to the INI file, replacing its content, under section lines that
    ''' LOAD_ini_File skips on read. Called from FormClosing and from the conversion and new-file
    ''' paths of LOAD_ini_File.
    ''' </summary>
    Private Sub SAVE_ini_File()

        ' Current Enabled states become "True"/"False" text so they are stored with the other
        ' settings.
        ButtonV1 = Button1.Enabled
        ButtonV2 = Button2.Enabled
        ButtonV3 = Button3.Enabled
        ButtonV4 = Button4.Enabled
        ButtonV5 = Button5.Enabled

        'exeファイルのファイル名
        MySoft_INI = MySoft_Path & "\Loto_1010p.ini"
        'ファイル操作
        Dim sw As New System.IO.StreamWriter(MySoft_INI)

        ' The writer is opened before the Try, so a failure to create the file goes to the caller
        ' instead of reaching the message box below.
        Try

            'ファイルに書き込む
            sw.WriteLine("[Version]")
            ' Unless reading failed partway, Label2 holds this build's version after
            ' LOAD_ini_File, so later loads by the same build find no difference.
            sw.WriteLine("Version=" & Label2.Text)
            sw.WriteLine("[Window Positions]")
            sw.WriteLine("Left=" & Me.Left.ToString)
            sw.WriteLine("Top=" & Me.Top.ToString)
            sw.WriteLine("[StartTim1-5]")
            ' A DateTime joined to a string takes its current-culture text, the same form
            ' LOAD_ini_File converts back.
            sw.WriteLine("StartTim1=" & StartTim1)
            sw.WriteLine("StartTim2=" & StartTim2)
            sw.WriteLine("StartTim3=" & StartTim3)
            sw.WriteLine("StartTim4=" & StartTim4)
            sw.WriteLine("StartTim5=" & StartTim5)
            sw.WriteLine("[ButtonV1-5]")
            sw.WriteLine("ButtonV1=" & ButtonV1)
            sw.WriteLine("ButtonV2=" & ButtonV2)
            sw.WriteLine("ButtonV3=" & ButtonV3)
            sw.WriteLine("ButtonV4=" & ButtonV4)
            sw.WriteLine("ButtonV5=" & ButtonV5)
            sw.WriteLine("[KaitenTim]")
            ' The control's value is saved rather than KaitenTim, so a spin length changed on the
            ' form is kept.
            sw.WriteLine("KaitenTim=" & NumericUpDown1.Value.ToString)

            'ファイルを閉じる(最後には必ず行う)
            sw.Close()
        Catch ex As Exception
            ' Closes the writer before the message so the file handle is released even when a
            ' write fails.
            sw.Close()

            MsgBox("Loto_1010p.ini に書き込めません。")

        End Try

    End Sub
    ''' <summary>
    ''' Locks each draw button pressed within the last four hour steps and frees the rest, colouring
    ''' free ones yellow, then lets CALLmatiTimB end the program if none is free.
    ''' </summary>
    Private Sub CALLmatiTimA()
        Dim JiKan0 As DateTime = Now
        Dim JiKan1 As Integer
        Dim KuziKan1 As Integer
        Dim KuziKan2 As Integer
        Dim KuziKan3 As Integer
        Dim KuziKan4 As Integer
        Dim KuziKan5 As Integer

        ' Counts whole hours since 1 January of year 1, so the difference of two counts is the
        ' hours between them across days and months. Minutes are dropped.
        JiKan1 = JiKan0.Ticks \ TimeSpan.TicksPerHour

        ' Same hour count for each button's last press; a never-pressed button has count 0, so its
        ' difference is huge and it is free.
        KuziKan1 = StartTim1.Ticks \ TimeSpan.TicksPerHour
        KuziKan2 = StartTim2.Ticks \ TimeSpan.TicksPerHour
        KuziKan3 = StartTim3.Ticks \ TimeSpan.TicksPerHour
        KuziKan4 = StartTim4.Ticks \ TimeSpan.TicksPerHour
        KuziKan5 = StartTim5.Ticks \ TimeSpan.TicksPerHour

        'Button1「くじ図開始 ボダン」
        If JiKan1 - KuziKan1 < 4 Then
            ' Hour boundaries count, not elapsed time: pressed at 9:50 and checked at 13:10 gives
            ' 13 − 9 = 4, so the button is free after 3 h 20 min, while at 12:59 the difference is
            ' 3 and it stays locked. A press time in the future gives a negative difference and
            ' keeps the button locked.
            Button1.Enabled = False
            Button1.BackColor = Color.FromKnownColor(KnownColor.Control)
        Else
            Button1.Enabled = True
            Button1.BackColor = Color.Yellow
        End If

        'Button2「くじ図開始 ボダン」
        If JiKan1 - KuziKan2 < 4 Then
            Button2.Enabled = False
            Button2.BackColor = Color.FromKnownColor(KnownColor.Control)
        Else
            Button2.Enabled = True
            Button2.BackColor = Color.Yellow
        End If

        'Button3「くじ図開始 ボダン」
        If JiKan1 - KuziKan3 < 4 Then
            Button3.Enabled = False
            Button3.BackColor = Color.FromKnownColor(KnownColor.Control)
        Else
            Button3.Enabled = True
            Button3.BackColor = Color.Yellow
        End If

        'Button4「くじ図開始 ボダン」
        If JiKan1 - KuziKan4 < 4 Then
            Button4.Enabled = False
            Button4.BackColor = Color.FromKnownColor(KnownColor.Control)
        Else
            Button4.Enabled = True
            Button4.BackColor = Color.Yellow
        End If

        'Button5「くじ図開始 ボダン」
        If JiKan1 - KuziKan5 < 4 Then
            Button5.Enabled = False
            Button5.BackColor = Color.FromKnownColor(KnownColor.Control)
        Else
            Button5.Enabled = True
            Button5.BackColor = Color.Yellow
        End If
        ' Runs only after all five states are set, so it sees the final lock state.
        CALLmatiTimB()
    End Sub
    ''' <summary>
    ''' Settings are saved before End, which stops the process at once without further form events.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'iniファイルへ書き込む
        SAVE_ini_File()
        'ソフトを終了する
        End
    End Sub

    ''' <summary>
    ''' Starts one draw: blanks the reels, locks this button, stamps its press time and starts the
    ''' reel timers for the chosen game, then arms Timer10 to stop them. Button2_Click to
    ''' Button5_Click repeat this with their own button and StartTim field.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Blanks all seven reels first, so reels left over from an earlier draw or game show the
        ' placeholder.
        CALLsetBMP()
        Button1.Enabled = False
        Button1.BackColor = Color.FromKnownColor(KnownColor.Control)

        ' CALLmatiTimA compares this stamp later; it reaches the INI file only when the form
        ' closes.
        StartTim1 = Date.Now
        ' Reels 1 to 3 spin in every game; a 1 ms interval asks for ticks as fast as the Windows
        ' Forms timer delivers them.
        Timer1.Interval = 1
        Timer1.Enabled = True
        Timer2.Interval = 1
        Timer2.Enabled = True
        Timer3.Interval = 1
        Timer3.Enabled = True

        '3-1:ナンバーズ3
        If NoZ3 = "ON" Then

        Else

            ' The nested tests add reels by game: three-reel mode stops at Timer3, four-reel mode
            ' adds Timer4, and Timer5, Timer6 and Timer7 follow for the five-, six- and seven-reel
            ' modes. For example, with Loto6NO = "ON", Timers 1 to 6 run.
            Timer4.Interval = 1
            Timer4.Enabled = True

            '4-1:ナンバーズ4
            If NoZ4 = "ON" Then

            Else

                Timer5.Interval = 1
                Timer5.Enabled = True

                'Loto0-1:ミニロト
                If MiniLotoNO = "ON" Then

                Else
                    'Loto0-2:ロト6
                    Timer6.Interval = 1
                    Timer6.Enabled = True

                    If Loto6NO = "ON" Then

                    Else
                        Timer7.Interval = 1
                        Timer7.Enabled = True
                        If Loto7NO = "ON" Then

                        Else

                        End If


                    End If


                End If

            End If

        End If
        ' Spin length from the form in milliseconds, e.g. 15 seconds gives 15000; when it fires
        ' Timer10_Tick stops every reel.
        Timer10.Interval = NumericUpDown1.Value * 1000
        Timer10.Enabled = True


    End Sub


    ''' <summary>
    ''' Same as Button1_Click for the second draw button and StartTim2.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        CALLsetBMP()
        Button2.Enabled = False
        Button2.BackColor = Color.FromKnownColor(KnownColor.Control)

        StartTim2 = Date.Now
        Timer1.Interval = 1
        Timer1.Enabled = True
        Timer2.Interval = 1
        Timer2.Enabled = True
        Timer3.Interval = 1
        Timer3.Enabled = True

        '3-1:ナンバーズ3
        If NoZ3 = "ON" Then

        Else

            Timer4.Interval = 1
            Timer4.Enabled = True

            '4-1:ナンバーズ4
            If NoZ4 = "ON" Then

            Else

                Timer5.Interval = 1
                Timer5.Enabled = True

                'Loto0-1:ミニロト
                If MiniLotoNO = "ON" Then

                Else
                    'Loto0-2:ロト6
                    Timer6.Interval = 1
                    Timer6.Enabled = True

                    If Loto6NO = "ON" Then

                    Else
                        Timer7.Interval = 1
                        Timer7.Enabled = True
                        If Loto7NO = "ON" Then

                        Else

                        End If


                    End If


                End If

            End If

        End If

        Timer10.Interval = NumericUpDown1.Value * 1000
        Timer10.Enabled = True


    End Sub

    ''' <summary>
    ''' Same as Button1_Click for the third draw button and StartTim3.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        CALLsetBMP()
        Button3.Enabled = False
        Button3.BackColor = Color.FromKnownColor(KnownColor.Control)

        StartTim3 = Date.Now
        Timer1.Interval = 1
        Timer1.Enabled = True
        Timer2.Interval = 1
        Timer2.Enabled = True
        Timer3.Interval = 1
        Timer3.Enabled = True

        '3-1:ナンバーズ3
        If NoZ3 = "ON" Then

        Else

            Timer4.Interval = 1
            Timer4.Enabled = True

            '4-1:ナンバーズ4
            If NoZ4 = "ON" Then

            Else

                Timer5.Interval = 1
                Timer5.Enabled = True

                'Loto0-1:ミニロト
                If MiniLotoNO = "ON" Then

                Else
                    'Loto0-2:ロト6
                    Timer6.Interval = 1
                    Timer6.Enabled = True

                    If Loto6NO = "ON" Then

                    Else
                        Timer7.Interval = 1
                        Timer7.Enabled = True
                        If Loto7NO = "ON" Then

                        Else

                        End If


                    End If


                End If

            End If

        End If

        Timer10.Interval = NumericUpDown1.Value * 1000
        Timer10.Enabled = True

    End Sub

    ''' <summary>
    ''' Same as Button1_Click for the fourth draw button and StartTim4.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        CALLsetBMP()
        Button4.Enabled = False
        Button4.BackColor = Color.FromKnownColor(KnownColor.Control)

        StartTim4 = Date.Now
        Timer1.Interval = 1
        Timer1.Enabled = True
        Timer2.Interval = 1
        Timer2.Enabled = True
        Timer3.Interval = 1
        Timer3.Enabled = True

        '3-1:ナンバーズ3
        If NoZ3 = "ON" Then

        Else

            Timer4.Interval = 1
            Timer4.Enabled = True

            '4-1:ナンバーズ4
            If NoZ4 = "ON" Then

            Else

                Timer5.Interval = 1
                Timer5.Enabled = True

                'Loto0-1:ミニロト
                If MiniLotoNO = "ON" Then

                Else
                    'Loto0-2:ロト6
                    Timer6.Interval = 1
                    Timer6.Enabled = True

                    If Loto6NO = "ON" Then

                    Else
                        Timer7.Interval = 1
                        Timer7.Enabled = True
                        If Loto7NO = "ON" Then

                        Else

                        End If


                    End If


                End If

            End If

        End If

        Timer10.Interval = NumericUpDown1.Value * 1000
        Timer10.Enabled = True


    End Sub

    ''' <summary>
    ''' Same as Button1_Click for the fifth draw button and StartTim5.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        CALLsetBMP()
        Button5.Enabled = False
        Button5.BackColor = Color.FromKnownColor(KnownColor.Control)

        StartTim5 = Date.Now
        Timer1.Interval = 1
        Timer1.Enabled = True
        Timer2.Interval = 1
        Timer2.Enabled = True
        Timer3.Interval = 1
        Timer3.Enabled = True

        '3-1:ナンバーズ3
        If NoZ3 = "ON" Then

        Else

            Timer4.Interval = 1
            Timer4.Enabled = True

            '4-1:ナンバーズ4
            If NoZ4 = "ON" Then

            Else

                Timer5.Interval = 1
                Timer5.Enabled = True

                'Loto0-1:ミニロト
                If MiniLotoNO = "ON" Then

                Else
                    'Loto0-2:ロト6
                    Timer6.Interval = 1
                    Timer6.Enabled = True

                    If Loto6NO = "ON" Then

                    Else
                        Timer7.Interval = 1
                        Timer7.Enabled = True
                        If Loto7NO = "ON" Then

                        Else

                        End If


                    End If


                End If

            End If

        End If


        Timer10.Interval = NumericUpDown1.Value * 1000
        Timer10.Enabled = True


    End Sub


    ''' <summary>
    ''' While Timer1 runs, each tick draws a new number for reel 1 and shows its bitmap; the range
    ''' comes from the game flag. With no flag "ON" the tick does nothing.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Reseeds Rnd from the system timer on every tick.
        Randomize()

        If NoZ3 = "ON" Then

            ' Rnd returns a value from 0 up to but not including 1, so Int(10 * Rnd()) gives 0 to
            ' 9; e.g. 0.73 gives 7. The digit games therefore need 0.bmp to 9.bmp.
            Loto1 = Int(10 * Rnd()) + 0
            ' The image name is the number itself, so 7 gives "7.bmp", read from the startup
            ' folder like the "-.bmp" placeholder. The image it replaces is disposed first. A
            ' missing file makes Image.FromFile throw.
            Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto1 & ".bmp")
            PictureBox1.Image?.Dispose()
            PictureBox1.Image = System.Drawing.Image.FromFile(strFile)

        Else

            If NoZ4 = "ON" Then

                Loto1 = Int(10 * Rnd()) + 0
                Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto1 & ".bmp")
                PictureBox1.Image?.Dispose()
                PictureBox1.Image = System.Drawing.Image.FromFile(strFile)

            Else


                'Loto0-1:ミニロト
                If MiniLotoNO = "ON" Then

                    ' Int(31 * Rnd()) + 1 gives 1 to 31; e.g. 0.5 gives Int(15.5) + 1 = 16. The
                    ' folder needs 1.bmp to 31.bmp for this game.
                    Loto1 = Int(31 * Rnd()) + 1
                    Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto1 & ".bmp")
                    PictureBox1.Image?.Dispose()
                    PictureBox1.Image = System.Drawing.Image.FromFile(strFile)

                Else
                    'Loto0-2:ロト6
                    If Loto6NO = "ON" Then

                        ' 1 to 43 here, so the six-reel game needs images up to 43.bmp.
                        Loto1 = Int(43 * Rnd()) + 1
                        Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto1 & ".bmp")
                        PictureBox1.Image?.Dispose()
                        PictureBox1.Image = System.Drawing.Image.FromFile(strFile)

                    Else
                        'Loto0-3:ロト7
                        If Loto7NO = "ON" Then

                            ' 1 to 37 for the seven-reel game.
                            Loto1 = Int(37 * Rnd()) + 1
                            Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto1 & ".bmp")
                            PictureBox1.Image?.Dispose()
                            PictureBox1.Image = System.Drawing.Image.FromFile(strFile)

                        End If

                    End If

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same logic as Timer1_Tick for reel 2, writing Loto2 and PictureBox2.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Randomize()

        If NoZ3 = "ON" Then

            Loto2 = Int(10 * Rnd()) + 0
            Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto2 & ".bmp")
            PictureBox2.Image?.Dispose()
            PictureBox2.Image = System.Drawing.Image.FromFile(strFile)

        Else

            If NoZ4 = "ON" Then

                Loto2 = Int(10 * Rnd()) + 0
                Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto2 & ".bmp")
                PictureBox2.Image?.Dispose()
                PictureBox2.Image = System.Drawing.Image.FromFile(strFile)

            Else


                'Loto0-1:ミニロト
                If MiniLotoNO = "ON" Then

                    Loto2 = Int(31 * Rnd()) + 1
                    Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto2 & ".bmp")
                    PictureBox2.Image?.Dispose()
                    PictureBox2.Image = System.Drawing.Image.FromFile(strFile)

                Else
                    'Loto0-2:ロト6
                    If Loto6NO = "ON" Then

                        Loto2 = Int(43 * Rnd()) + 1
                        Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto2 & ".bmp")
                        PictureBox2.Image?.Dispose()
                        PictureBox2.Image = System.Drawing.Image.FromFile(strFile)

                    Else
                        'Loto0-3:ロト7
                        If Loto7NO = "ON" Then

                            Loto2 = Int(37 * Rnd()) + 1
                            Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto2 & ".bmp")
                            PictureBox2.Image?.Dispose()
                            PictureBox2.Image = System.Drawing.Image.FromFile(strFile)

                        End If

                    End If

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same logic as Timer1_Tick for reel 3, writing Loto3 and PictureBox3.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Randomize()

        If NoZ3 = "ON" Then

            Loto3 = Int(10 * Rnd()) + 0
            Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto3 & ".bmp")
            PictureBox3.Image?.Dispose()
            PictureBox3.Image = System.Drawing.Image.FromFile(strFile)

        Else

            If NoZ4 = "ON" Then

                Loto3 = Int(10 * Rnd()) + 0
                Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto3 & ".bmp")
                PictureBox3.Image?.Dispose()
                PictureBox3.Image = System.Drawing.Image.FromFile(strFile)

            Else


                'Loto0-1:ミニロト
                If MiniLotoNO = "ON" Then

                    Loto3 = Int(31 * Rnd()) + 1
                    Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto3 & ".bmp")
                    PictureBox3.Image?.Dispose()
                    PictureBox3.Image = System.Drawing.Image.FromFile(strFile)

                Else
                    'Loto0-2:ロト6
                    If Loto6NO = "ON" Then

                        Loto3 = Int(43 * Rnd()) + 1
                        Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto3 & ".bmp")
                        PictureBox3.Image?.Dispose()
                        PictureBox3.Image = System.Drawing.Image.FromFile(strFile)

                    Else
                        'Loto0-3:ロト7
                        If Loto7NO = "ON" Then

                            Loto3 = Int(37 * Rnd()) + 1
                            Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto3 & ".bmp")
                            PictureBox3.Image?.Dispose()
                            PictureBox3.Image = System.Drawing.Image.FromFile(strFile)

                        End If

                    End If

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same logic as Timer1_Tick for reel 4, writing Loto4 and PictureBox4; the draw buttons start
    ''' Timer4 only in games of four or more reels.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Randomize()

        If NoZ3 = "ON" Then

            Loto4 = Int(10 * Rnd()) + 0
            Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto4 & ".bmp")
            PictureBox4.Image?.Dispose()
            PictureBox4.Image = System.Drawing.Image.FromFile(strFile)

        Else

            If NoZ4 = "ON" Then

                Loto4 = Int(10 * Rnd()) + 0
                Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto4 & ".bmp")
                PictureBox4.Image?.Dispose()
                PictureBox4.Image = System.Drawing.Image.FromFile(strFile)

            Else


                'Loto0-1:ミニロト
                If MiniLotoNO = "ON" Then

                    Loto4 = Int(31 * Rnd()) + 1
                    Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto4 & ".bmp")
                    PictureBox4.Image?.Dispose()
                    PictureBox4.Image = System.Drawing.Image.FromFile(strFile)

                Else
                    'Loto0-2:ロト6
                    If Loto6NO = "ON" Then

                        Loto4 = Int(43 * Rnd()) + 1
                        Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto4 & ".bmp")
                        PictureBox4.Image?.Dispose()
                        PictureBox4.Image = System.Drawing.Image.FromFile(strFile)

                    Else
                        'Loto0-3:ロト7
                        If Loto7NO = "ON" Then

                            Loto4 = Int(37 * Rnd()) + 1
                            Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto4 & ".bmp")
                            PictureBox4.Image?.Dispose()
                            PictureBox4.Image = System.Drawing.Image.FromFile(strFile)

                        End If

                    End If

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same logic as Timer1_Tick for reel 5, writing Loto5 and PictureBox5.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Randomize()

        If NoZ3 = "ON" Then

            Loto5 = Int(10 * Rnd()) + 0
            Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto5 & ".bmp")
            PictureBox5.Image?.Dispose()
            PictureBox5.Image = System.Drawing.Image.FromFile(strFile)

        Else

            If NoZ4 = "ON" Then

                Loto5 = Int(10 * Rnd()) + 0
                Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto5 & ".bmp")
                PictureBox5.Image?.Dispose()
                PictureBox5.Image = System.Drawing.Image.FromFile(strFile)

            Else


                'Loto0-1:ミニロト
                If MiniLotoNO = "ON" Then

                    Loto5 = Int(31 * Rnd()) + 1
                    Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto5 & ".bmp")
                    PictureBox5.Image?.Dispose()
                    PictureBox5.Image = System.Drawing.Image.FromFile(strFile)

                Else
                    'Loto0-2:ロト6
                    If Loto6NO = "ON" Then

                        Loto5 = Int(43 * Rnd()) + 1
                        Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto5 & ".bmp")
                        PictureBox5.Image?.Dispose()
                        PictureBox5.Image = System.Drawing.Image.FromFile(strFile)

                    Else
                        'Loto0-3:ロト7
                        If Loto7NO = "ON" Then

                            Loto5 = Int(37 * Rnd()) + 1
                            Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto5 & ".bmp")
                            PictureBox5.Image?.Dispose()
                            PictureBox5.Image = System.Drawing.Image.FromFile(strFile)

                        End If

                    End If

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same logic as Timer1_Tick for reel 6, writing Loto6 and PictureBox6.
    ''' </summary>
    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        Randomize()

        If NoZ3 = "ON" Then

            Loto6 = Int(10 * Rnd()) + 0
            Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto6 & ".bmp")
            PictureBox6.Image?.Dispose()
            PictureBox6.Image = System.Drawing.Image.FromFile(strFile)

        Else

            If NoZ4 = "ON" Then

                Loto6 = Int(10 * Rnd()) + 0
                Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto6 & ".bmp")
                PictureBox6.Image?.Dispose()
                PictureBox6.Image = System.Drawing.Image.FromFile(strFile)

            Else


                'Loto0-1:ミニロト
                If MiniLotoNO = "ON" Then

                    Loto6 = Int(31 * Rnd()) + 1
                    Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto6 & ".bmp")
                    PictureBox6.Image?.Dispose()
                    PictureBox6.Image = System.Drawing.Image.FromFile(strFile)

                Else
                    'Loto0-2:ロト6
                    If Loto6NO = "ON" Then

                        Loto6 = Int(43 * Rnd()) + 1
                        Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto6 & ".bmp")
                        PictureBox6.Image?.Dispose()
                        PictureBox6.Image = System.Drawing.Image.FromFile(strFile)

                    Else
                        'Loto0-3:ロト7
                        If Loto7NO = "ON" Then

                            Loto6 = Int(37 * Rnd()) + 1
                            Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto6 & ".bmp")
                            PictureBox6.Image?.Dispose()
                            PictureBox6.Image = System.Drawing.Image.FromFile(strFile)

                        End If

                    End If

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same logic as Timer1_Tick for reel 7, writing Loto7 and PictureBox7.
    ''' </summary>
    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick
        Randomize()

        If NoZ3 = "ON" Then

            Loto7 = Int(10 * Rnd()) + 0
            Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto7 & ".bmp")
            PictureBox7.Image?.Dispose()
            PictureBox7.Image = System.Drawing.Image.FromFile(strFile)

        Else

            If NoZ4 = "ON" Then

                Loto7 = Int(10 * Rnd()) + 0
                Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto7 & ".bmp")
                PictureBox7.Image?.Dispose()
                PictureBox7.Image = System.Drawing.Image.FromFile(strFile)

            Else


                'Loto0-1:ミニロト
                If MiniLotoNO = "ON" Then

                    Loto7 = Int(31 * Rnd()) + 1
                    Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto7 & ".bmp")
                    PictureBox7.Image?.Dispose()
                    PictureBox7.Image = System.Drawing.Image.FromFile(strFile)

                Else
                    'Loto0-2:ロト6
                    If Loto6NO = "ON" Then

                        Loto7 = Int(43 * Rnd()) + 1
                        Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto7 & ".bmp")
                        PictureBox7.Image?.Dispose()
                        PictureBox7.Image = System.Drawing.Image.FromFile(strFile)

                    Else
                        'Loto0-3:ロト7
                        If Loto7NO = "ON" Then

                            Loto7 = Int(37 * Rnd()) + 1
                            Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto7 & ".bmp")
                            PictureBox7.Image?.Dispose()
                            PictureBox7.Image = System.Drawing.Image.FromFile(strFile)

                        End If

                    End If

                End If

            End If

        End If


    End Sub
    ''' <summary>
    ''' Ends a spin: stops every reel, arms the closing message if all draw buttons are used, and in
    ''' the five- to seven-reel games asks CALLRsetNo to re-spin duplicates and redraws the pictures
    ''' from the stored numbers. When a duplicate was found Timer10 runs again with 2000 ms, so this
    ''' handler repeats until all reels differ.
    ''' </summary>
    Private Sub Timer10_Tick(sender As Object, e As EventArgs) Handles Timer10.Tick

        ' Stopping each reel freezes its LotoN value, which the duplicate check below reads.
        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer3.Enabled = False
        Timer4.Enabled = False
        Timer5.Enabled = False
        Timer6.Enabled = False
        Timer7.Enabled = False

        ' Disabled before CALLRsetNo, so re-enabling it there starts a fresh 2-second wait.
        Timer10.Enabled = False

        ' True only after all five draw buttons have been used since startup or the last game
        ' switch; each spin end in that state enables Timer11 again.
        If Button1.Enabled = False Then
            If Button2.Enabled = False Then
                If Button3.Enabled = False Then
                    If Button4.Enabled = False Then
                        If Button5.Enabled = False Then

                            '全てのくじ を使用した時=最終結果

                            Timer11.Enabled = True
                            ' 180000 ms is three minutes before Timer11_Tick shows the closing
                            ' message.
                            Timer11.Interval = 180000

                        End If
                    End If
                End If
            End If
        End If

        ' The three- and four-reel games skip the duplicate check, so their digits may repeat.
        If RadioButton4.Checked = True Then
            '3-1:ナンバーズ3
        Else
            If RadioButton5.Checked = True Then
                '4-1:ナンバーズ4
            Else

                ' The reel numbers do not change between these calls, because timer ticks cannot
                ' run while this handler executes on the form's thread, so each call enables the
                ' same timers again.
                Call CALLRsetNo()
                Call CALLRsetNo()
                Call CALLRsetNo()
                Call CALLRsetNo()
                Call CALLRsetNo()
                Call CALLRsetNo()
                Call CALLRsetNo()

                ' Pictures are reloaded from LotoN so each reel shows its stored number; a reel
                ' restarted by CALLRsetNo changes again on its next tick.
                Dim strFile As String = System.IO.Path.Combine(MySoft_Path, Loto1 & ".bmp")
                PictureBox1.Image?.Dispose()
                PictureBox1.Image = System.Drawing.Image.FromFile(strFile)
                Dim strFile1 As String = System.IO.Path.Combine(MySoft_Path, Loto2 & ".bmp")
                PictureBox2.Image?.Dispose()
                PictureBox2.Image = System.Drawing.Image.FromFile(strFile1)
                Dim strFile2 As String = System.IO.Path.Combine(MySoft_Path, Loto3 & ".bmp")
                PictureBox3.Image?.Dispose()
                PictureBox3.Image = System.Drawing.Image.FromFile(strFile2)
                Dim strFile3 As String = System.IO.Path.Combine(MySoft_Path, Loto4 & ".bmp")
                PictureBox4.Image?.Dispose()
                PictureBox4.Image = System.Drawing.Image.FromFile(strFile3)

                ' Beyond reels 1 to 4, one more picture is reloaded: reel 5 for RadioButton1, reel
                ' 6 for RadioButton2 and reel 7 for RadioButton3.
                If RadioButton1.Checked = True Then
                    Dim strFile4 As String = System.IO.Path.Combine(MySoft_Path, Loto5 & ".bmp")
                    PictureBox5.Image?.Dispose()
                    PictureBox5.Image = System.Drawing.Image.FromFile(strFile4)
                Else
                    If RadioButton2.Checked = True Then
                        Dim strFile5 As String = System.IO.Path.Combine(MySoft_Path, Loto6 & ".bmp")
                        PictureBox6.Image?.Dispose()
                        PictureBox6.Image = System.Drawing.Image.FromFile(strFile5)
                    Else
                        If RadioButton3.Checked = True Then
                            Dim strFile6 As String = System.IO.Path.Combine(MySoft_Path, Loto7 & ".bmp")
                            PictureBox7.Image?.Dispose()
                            PictureBox7.Image = System.Drawing.Image.FromFile(strFile6)
                        End If

                    End If

                End If

            End If


        End If

    End Sub

    ''' <summary>
    ''' Disables itself before the message, so each arming by Timer10_Tick shows it once.
    ''' </summary>
    Private Sub Timer11_Tick(sender As Object, e As EventArgs) Handles Timer11.Tick

        Timer11.Enabled = False

        MsgBox("　全てのチャレンジを使用しました。" & vbCrLf &
              "少し時間を空けて再挑戦してください。" & vbCrLf &
              "きっと貴方にも「☆運命の日☆」が来るはずです。" & vbCrLf &
              "どうぞ、当りますように！！！　[ 摩訶般若波羅蜜多心經 ]")

    End Sub

    ''' <summary>
    ''' Moves DateTimePicker1 to the current date and time on each tick.
    ''' </summary>
    Private Sub Timer12_Tick(sender As Object, e As EventArgs) Handles Timer12.Tick

        DateTimePicker1.Value = Date.Now

    End Sub
    ''' <summary>
    ''' Compares every pair of active reels and, for each equal pair, restarts the timer of the
    ''' later reel and sets Timer10 to fire in 2000 ms. Reels 1 to 4 are always compared; reel 5
    ''' joins for RadioButton1, reels 5 and 6 for RadioButton2, and reels 5 to 7 for RadioButton3.
    ''' Reel 1 is never restarted, since it is always the earlier of a pair.
    ''' </summary>
    Private Sub CALLRsetNo()

        ' Example for a six-reel game with numbers 5, 12, 5, 30, 12, 41: Loto1 = Loto3 restarts
        ' Timer3 and Loto2 = Loto5 restarts Timer5, and both reels spin for two more seconds.
        If Loto1 = Loto2 Then
            Timer2.Interval = 1
            Timer2.Enabled = True
            Timer10.Interval = 2000
            Timer10.Enabled = True
        End If

        If Loto1 = Loto3 Then
            Timer3.Interval = 1
            Timer3.Enabled = True
            Timer10.Interval = 2000
            Timer10.Enabled = True
        End If

        If Loto1 = Loto4 Then
            Timer4.Interval = 1
            Timer4.Enabled = True
            Timer10.Interval = 2000
            Timer10.Enabled = True
        End If

        ' Reel 5 takes part in all three of the larger games, so the same Loto1 = Loto5 test
        ' appears under each radio button; only the checked one's block runs.
        If RadioButton1.Checked = True Then
            If Loto1 = Loto5 Then
                Timer5.Interval = 1
                Timer5.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
        End If

        If RadioButton2.Checked = True Then
            If Loto1 = Loto5 Then
                Timer5.Interval = 1
                Timer5.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
            If Loto1 = Loto6 Then
                Timer6.Interval = 1
                Timer6.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
        End If

        If RadioButton3.Checked = True Then
            If Loto1 = Loto5 Then
                Timer5.Interval = 1
                Timer5.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
            If Loto1 = Loto6 Then
                Timer6.Interval = 1
                Timer6.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
            If Loto1 = Loto7 Then
                Timer7.Interval = 1
                Timer7.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
        End If


        ' Pairs starting at reel 2, with the same per-game additions as for reel 1.
        If Loto2 = Loto3 Then
            Timer3.Interval = 1
            Timer3.Enabled = True
            Timer10.Interval = 2000
            Timer10.Enabled = True
        End If

        If Loto2 = Loto4 Then
            Timer4.Interval = 1
            Timer4.Enabled = True
            Timer10.Interval = 2000
            Timer10.Enabled = True
        End If

        If RadioButton1.Checked = True Then
            If Loto2 = Loto5 Then
                Timer5.Interval = 1
                Timer5.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
        End If

        If RadioButton2.Checked = True Then
            If Loto2 = Loto5 Then
                Timer5.Interval = 1
                Timer5.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
            If Loto2 = Loto6 Then
                Timer6.Interval = 1
                Timer6.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
        End If

        If RadioButton3.Checked = True Then
            If Loto2 = Loto5 Then
                Timer5.Interval = 1
                Timer5.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
            If Loto2 = Loto6 Then
                Timer6.Interval = 1
                Timer6.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
            If Loto2 = Loto7 Then
                Timer7.Interval = 1
                Timer7.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
        End If

        If Loto3 = Loto4 Then
            Timer4.Interval = 1
            Timer4.Enabled = True
            Timer10.Interval = 2000
            Timer10.Enabled = True
        End If

        If RadioButton1.Checked = True Then
            If Loto3 = Loto5 Then
                Timer5.Interval = 1
                Timer5.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
        End If

        If RadioButton2.Checked = True Then
            If Loto3 = Loto5 Then
                Timer5.Interval = 1
                Timer5.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
            If Loto3 = Loto6 Then
                Timer6.Interval = 1
                Timer6.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
        End If

        If RadioButton3.Checked = True Then
            If Loto3 = Loto5 Then
                Timer5.Interval = 1
                Timer5.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
            If Loto3 = Loto6 Then
                Timer6.Interval = 1
                Timer6.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
            If Loto3 = Loto7 Then
                Timer7.Interval = 1
                Timer7.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
        End If

        If RadioButton1.Checked = True Then
            If Loto4 = Loto5 Then
                Timer5.Interval = 1
                Timer5.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
        End If

        If RadioButton2.Checked = True Then
            If Loto4 = Loto5 Then
                Timer5.Interval = 1
                Timer5.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
            If Loto4 = Loto6 Then
                Timer6.Interval = 1
                Timer6.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
        End If

        If RadioButton3.Checked = True Then
            If Loto4 = Loto5 Then
                Timer5.Interval = 1
                Timer5.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
            If Loto4 = Loto6 Then
                Timer6.Interval = 1
                Timer6.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
            If Loto4 = Loto7 Then
                Timer7.Interval = 1
                Timer7.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
        End If

        ' Pairs among reels 5 to 7 exist only in the six- and seven-reel games.
        If RadioButton2.Checked = True Then
            If Loto5 = Loto6 Then
                Timer6.Interval = 1
                Timer6.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
        End If

        If RadioButton3.Checked = True Then
            If Loto5 = Loto6 Then
                Timer6.Interval = 1
                Timer6.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
            If Loto5 = Loto7 Then
                Timer7.Interval = 1
                Timer7.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
        End If

        If RadioButton3.Checked = True Then
            If Loto6 = Loto7 Then
                Timer7.Interval = 1
                Timer7.Enabled = True
                Timer10.Interval = 2000
                Timer10.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops all reels and Timer10 at once, leaving each reel on its last picture; Timer10_Tick
    ''' does not run, so no duplicate check, closing message or redraw follows.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click

        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer3.Enabled = False
        Timer4.Enabled = False
        Timer5.Enabled = False
        Timer6.Enabled = False
        Timer7.Enabled = False

        Timer10.Enabled = False

    End Sub

    ''' <summary>
    ''' Opens a fixed web page through a browser protocol URI, waits one second and sends Ctrl+R to
    ''' whichever window is active then. It runs on MouseDown, so a press of any mouse button
    ''' triggers it. A failure in either step shows the exception text.
    ''' </summary>
    Private Sub Button6_MouseDown(sender As Object, e As MouseEventArgs) Handles Button6.MouseDown
        Try
            Dim siteAdress As String = "http://www.mizuhobank.co.jp/takarakuji/index.html"
            Dim URLEnable = "microsoft-edge:" & siteAdress
            System.Diagnostics.Process.Start(URLEnable)

            '待機中
            System.Threading.Thread.Sleep(1000)

            'アクティブになっているウィンドウへキーを送る

            SendKeys.Send("^r")

        Catch ex As Exception
            MessageBox.Show("プラウザが起動できませんでした。" & vbCrLf & "エラーの内容 : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as Button6_MouseDown for another page.
    ''' </summary>
    Private Sub Button7_MouseDown(sender As Object, e As MouseEventArgs) Handles Button7.MouseDown
        Try
            Dim siteAdress As String = "https://www.mizuhobank.co.jp/takarakuji/check/loto/loto6/index.html"
            Dim URLEnable = "microsoft-edge:" & siteAdress
            System.Diagnostics.Process.Start(URLEnable)

            '待機中
            System.Threading.Thread.Sleep(1000)

            'アクティブになっているウィンドウへキーを送る

            SendKeys.Send("^r")

        Catch ex As Exception
            MessageBox.Show("プラウザーが起動できませんでした。" & vbCrLf & "エラーの内容 : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as Button6_MouseDown for another page.
    ''' </summary>
    Private Sub Button8_MouseDown(sender As Object, e As MouseEventArgs) Handles Button8.MouseDown
        Try
            Dim siteAdress As String = "https://www.mizuhobank.co.jp/takarakuji/check/loto/miniloto/index.html"
            Dim URLEnable = "microsoft-edge:" & siteAdress
            System.Diagnostics.Process.Start(URLEnable)

            '待機中
            System.Threading.Thread.Sleep(1000)

            'アクティブになっているウィンドウへキーを送る

            SendKeys.Send("^r")

        Catch ex As Exception
            MessageBox.Show("プラウザが起動できませんでした。" & vbCrLf & "エラーの内容 : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as Button6_MouseDown for another page, but run on Click rather than MouseDown.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Try
            Dim siteAdress As String = "https://www.mizuhobank.co.jp/takarakuji/check/loto/loto7/index.html"
            Dim URLEnable = "microsoft-edge:" & siteAdress
            System.Diagnostics.Process.Start(URLEnable)

            '待機中
            System.Threading.Thread.Sleep(1000)

            'アクティブになっているウィンドウへキーを送る

            SendKeys.Send("^r")

        Catch ex As Exception
            MessageBox.Show("プラウザが起動できませんでした。" & vbCrLf & "エラーの内容 : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as Button6_MouseDown for another page, but run on Click rather than MouseDown.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Try
            Dim siteAdress As String = "https://www.mizuhobank.co.jp/takarakuji/check/numbers/numbers3/index.html"
            Dim URLEnable = "microsoft-edge:" & siteAdress
            System.Diagnostics.Process.Start(URLEnable)

            '待機中
            System.Threading.Thread.Sleep(1000)

            'アクティブになっているウィンドウへキーを送る

            SendKeys.Send("^r")

        Catch ex As Exception
            MessageBox.Show("プラウザが起動できませんでした。" & vbCrLf & "エラーの内容 : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as Button6_MouseDown for another page, but run on Click rather than MouseDown.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Try
            Dim siteAdress As String = "https://www.mizuhobank.co.jp/takarakuji/check/numbers/numbers4/index.html"
            Dim URLEnable = "microsoft-edge:" & siteAdress
            System.Diagnostics.Process.Start(URLEnable)

            '待機中
            System.Threading.Thread.Sleep(1000)

            'アクティブになっているウィンドウへキーを送る

            SendKeys.Send("^r")

        Catch ex As Exception
            MessageBox.Show("プラウザが起動できませんでした。" & vbCrLf & "エラーの内容 : " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Disposes each reel's current image before loading the placeholder, so the file handles held
    ''' by earlier bitmaps are released.
    ''' </summary>
    Private Sub CALLsetBMP()

        LotoNo0 = System.IO.Path.Combine(MySoft_Path, "-.bmp")
        PictureBox1.Image?.Dispose()
        PictureBox1.Image = System.Drawing.Image.FromFile(LotoNo0)
        PictureBox2.Image?.Dispose()
        PictureBox2.Image = System.Drawing.Image.FromFile(LotoNo0)
        PictureBox3.Image?.Dispose()
        PictureBox3.Image = System.Drawing.Image.FromFile(LotoNo0)
        PictureBox4.Image?.Dispose()
        PictureBox4.Image = System.Drawing.Image.FromFile(LotoNo0)
        PictureBox5.Image?.Dispose()
        PictureBox5.Image = System.Drawing.Image.FromFile(LotoNo0)
        PictureBox6.Image?.Dispose()
        PictureBox6.Image = System.Drawing.Image.FromFile(LotoNo0)
        PictureBox7.Image?.Dispose()
        PictureBox7.Image = System.Drawing.Image.FromFile(LotoNo0)

    End Sub
    ''' <summary>
    ''' Enables all five draw buttons in yellow; every caller follows with CALLmatiTimA, which locks
    ''' again those used within the last four hour steps.
    ''' </summary>
    Private Sub CALLbotanON()
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button1.BackColor = Color.Yellow
        Button2.BackColor = Color.Yellow
        Button3.BackColor = Color.Yellow
        Button4.BackColor = Color.Yellow
        Button5.BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' Shows two messages and ends the program when all five draw buttons are disabled. It is
    ''' called only from CALLmatiTimA, so it runs at startup before Form1_Load disables the buttons
    ''' and on every game switch.
    ''' </summary>
    Private Sub CALLmatiTimB()
        If Button1.Enabled = False Then
            If Button2.Enabled = False Then
                If Button3.Enabled = False Then
                    If Button4.Enabled = False Then
                        If Button5.Enabled = False Then
                            MsgBox("全てのチャレンジ チャンスを使用しています。" & vbCrLf &
                                    "もう少し時間を空けてから挑戦してください。" & vbCrLf &
                                    "限るある「運」を有効に使って億万長者になってください。")

                            MsgBox("ソフトを終了します。")
                            'ソフトを終了するので少し待機中
                            System.Threading.Thread.Sleep(2000)
                            'ソフトを終了する
                            End
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selects the five-reel game: shows reels 1 to 5, highlights this option, blanks the reels,
    ''' frees and re-locks the draw buttons and sets the flags. CALLmatiTimA runs before the flags,
    ''' so if it ends the program they are never set.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        Label4.Text = ""
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        PictureBox4.Visible = True
        PictureBox5.Visible = True
        PictureBox6.Visible = False
        PictureBox7.Visible = False
        RadioButton1.ForeColor = Color.Red
        RadioButton2.ForeColor = Color.Black
        RadioButton3.ForeColor = Color.Black
        RadioButton4.ForeColor = Color.Black
        RadioButton5.ForeColor = Color.Black
        ' Blanking here also clears the numbers left from a previous game.
        CALLsetBMP()
        CALLbotanON()
        CALLmatiTimA()
        ' Only MiniLotoNO is "ON", so the ticks draw 1 to 31 and the draw buttons start Timers 1
        ' to 5.
        MiniLotoNO = "ON"
        Loto6NO = "OFF"
        Loto7NO = "OFF"
        NoZ3 = "OFF"
        NoZ4 = "OFF"
        Label4.Visible = True
        Label4.Text = "Mini Loto"
    End Sub

    ''' <summary>
    ''' Selects the six-reel game: reels 1 to 6 visible, and Loto6NO "ON" gives numbers 1 to 43 on
    ''' Timers 1 to 6.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        Label4.Text = ""
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        PictureBox4.Visible = True
        PictureBox5.Visible = True
        PictureBox6.Visible = True
        PictureBox7.Visible = False
        RadioButton1.ForeColor = Color.Black
        RadioButton2.ForeColor = Color.Red
        RadioButton3.ForeColor = Color.Black
        RadioButton4.ForeColor = Color.Black
        RadioButton5.ForeColor = Color.Black
        CALLsetBMP()
        CALLbotanON()
        CALLmatiTimA()
        MiniLotoNO = "OFF"
        Loto6NO = "ON"
        Loto7NO = "OFF"
        NoZ3 = "OFF"
        NoZ4 = "OFF"
        Label4.Visible = True
        Label4.Text = "Loto6"
    End Sub

    ''' <summary>
    ''' Selects the seven-reel game: all reels visible, and Loto7NO "ON" gives numbers 1 to 37 on
    ''' Timers 1 to 7.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        Label4.Text = ""
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        PictureBox4.Visible = True
        PictureBox5.Visible = True
        PictureBox6.Visible = True
        PictureBox7.Visible = True
        RadioButton1.ForeColor = Color.Black
        RadioButton2.ForeColor = Color.Black
        RadioButton3.ForeColor = Color.Red
        RadioButton4.ForeColor = Color.Black
        RadioButton5.ForeColor = Color.Black
        CALLsetBMP()
        CALLbotanON()
        CALLmatiTimA()
        MiniLotoNO = "OFF"
        Loto6NO = "OFF"
        Loto7NO = "ON"
        NoZ3 = "OFF"
        NoZ4 = "OFF"
        Label4.Visible = True
        Label4.Text = "Loto7"
    End Sub

    ''' <summary>
    ''' Selects the three-reel digit game: reels 1 to 3 visible and NoZ3 "ON" gives digits 0 to 9;
    ''' with RadioButton4 checked, Timer10_Tick skips the duplicate check.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        Label4.Text = ""
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        PictureBox4.Visible = False
        PictureBox5.Visible = False
        PictureBox6.Visible = False
        PictureBox7.Visible = False
        RadioButton1.ForeColor = Color.Black
        RadioButton2.ForeColor = Color.Black
        RadioButton3.ForeColor = Color.Black
        RadioButton4.ForeColor = Color.Red
        RadioButton5.ForeColor = Color.Black
        CALLsetBMP()
        CALLbotanON()
        CALLmatiTimA()
        MiniLotoNO = "OFF"
        Loto6NO = "OFF"
        Loto7NO = "OFF"
        NoZ3 = "ON"
        NoZ4 = "OFF"
        Label4.Visible = True
        Label4.Text = "Numbers 3"
    End Sub

    ''' <summary>
    ''' Selects the four-reel digit game: reels 1 to 4 visible and NoZ4 "ON" gives digits 0 to 9;
    ''' with RadioButton5 checked, Timer10_Tick skips the duplicate check.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        Label4.Text = ""
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        PictureBox4.Visible = True
        PictureBox5.Visible = False
        PictureBox6.Visible = False
        PictureBox7.Visible = False
        RadioButton1.ForeColor = Color.Black
        RadioButton2.ForeColor = Color.Black
        RadioButton3.ForeColor = Color.Black
        RadioButton4.ForeColor = Color.Black
        RadioButton5.ForeColor = Color.Red
        CALLsetBMP()
        CALLbotanON()
        CALLmatiTimA()
        MiniLotoNO = "OFF"
        Loto6NO = "OFF"
        Loto7NO = "OFF"
        NoZ3 = "OFF"
        NoZ4 = "ON"
        Label4.Visible = True
        Label4.Text = "Number 4"
    End Sub

End Class
