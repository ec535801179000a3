''' <summary>
''' Lets the user crop, turn, zoom and colour-adjust one photo against a print-size frame and lay up
''' to five rotated text lines over it, then renders the result at full resolution and saves it. A
''' picture is held three ways: the original, a display copy requested at 680 by 680, and an
''' unadjusted clone of that copy; the picture box is sized to the display copy, and a red frame
''' sized from the chosen print ratio is drawn over it. NumericUpDown handlers and mouse drags only
''' update shared state (offset steps of 6.8 pixels, rotation, zoom and the per-line settings in
''' Array_Str) and ask for a repaint, while Paint composes everything from that state. Loading must
''' run Image_IN, then RE_PCTBOX, then Trm_Lin, because each reads values the one before it sets.
''' Saving replays the same drawing on the original with a scale factor and, outside school mode,
''' appends a Sel_Img entry with thumbnails and order counts.
''' </summary>
Public Class Moji_090

#Region " 宣言 - 2 "

    ''' <summary>
    ''' One slot per text box, indexed like TxtBox and RdioBtn. Txt_Fnt and Txt_Col belong to the
    ''' slot: each handler that replaces them disposes the old object first, and Button1 disposes
    ''' both. Center_X and Center_Y are picture-box pixels, the box centre plus Txt_LR or Txt_UD
    ''' steps times 6.8. Txt_RT is in degrees, Fnt_Size in pixels, and Idx_FntName indexes both
    ''' ComboBox2 and MJ_pram.ffs, which hold the same list.
    ''' </summary>
    Public Structure STC_Array_Str
        Public TXT As String                '文字
        Public ON_OFF As Boolean            '有効/無効
        Public Idx_FntName As Integer       '書体
        Public Txt_Fnt As System.Drawing.Font   '書体ｲﾝｽﾀﾝｽ
        Public Txt_Col As System.Drawing.SolidBrush    '色
        Public Fnt_Size As Integer          '文字サイズ
        Public Center_X As Single
        Public Center_Y As Single
        Public Txt_LR As Integer            '左右移動
        Public Txt_UD As Integer            '上下移動
        Public Txt_RT As Single             '回転
    End Structure

#End Region

#Region " 宣言 - 1 "
    '----------------------------------------------------------------------------
    '   画像 トリミング用 パラメータ
    '----------------------------------------------------------------------------
    Dim Rotate As Integer = 0       'ラジオボタン１～４の選択値を格納
    ''' <summary>
    ''' True while image adjustment is active; mouse drags then move the whole picture, otherwise
    ''' they move the selected text line, and Button41 resets the controls of whichever mode is on.
    ''' </summary>
    Dim Gazo_ON As Boolean          '現在 画像調整/文字入れ 状態
    '------------------------------------------------------------
    'ＰｉｃｔｕｒｅＢｏｘ１の設定値
    Const P_BOX1_T = 5              'PictureBox1の設定値 Top   
    ''' <summary>
    ''' Left edge of the 680-pixel display area; RE_PCTBOX adds half the unused width to it so that
    ''' a portrait box sits centred.
    ''' </summary>
    Const P_BOX1_L = 19                'PictureBox1の設定値 Left  
    Const P_BOX1_W = 680             'PictureBox1の設定値 Width 
    Const P_BOX1_H = 680             'PictureBox1の設定値 Height

    ''' <summary>
    ''' Width (X) or height (Y) of the 680-pixel area that the resized box leaves empty; RE_PCTBOX
    ''' sets one of the pair to zero and uses half of the other as the centring margin.
    ''' </summary>
    Dim PBX1_ResizeX As Single      'PictureBox1のサイズ調整用変数 にはバックはなし
    Dim PBX1_ResizeY As Single

    '-------------------------------------------------------------
    Dim CMB_Size_INDEX As Integer       'サイズリストボックスのインデックス
    ''' <summary>
    ''' Long side over short side of the display copy, so never below 1; Trm_Lin compares it with
    ''' PRINT_HIRITU to decide which side of the frame fills the picture.
    ''' </summary>
    Dim PICT_HIRITSU As Single          '元画像の比率
    ''' <summary>
    ''' Long-to-short ratio of the print size chosen in ComboBox1, read from MJ_pram.size_list; in
    ''' mode 0, Shown replaces it with the picture's own ratio.
    ''' </summary>
    Dim PRINT_HIRITU As Single          'プリント比率
    ''' <summary>
    ''' Current frame size in display pixels, which Trim_BIG_SMALL divides by the zoom factor.
    ''' </summary>
    Dim prm_ImageW As Single            '元画像の横
    Dim prm_ImageH As Single            '元画像の縦
    ''' <summary>
    ''' Frame size as Trm_Lin computed it at 100 %; Paint sizes the red frame from these, and
    ''' Trim_BIG_SMALL divides them by TrimR.
    ''' </summary>
    Dim Defalt_prm_ImageW As Single     '元画像の横
    Dim Defalt_prm_ImageH As Single     '元画像の縦
    '----------------------------------------------------------------------------
    '   文字入れ用 パラメータ
    '----------------------------------------------------------------------------
    '指定されたイメージを格納
    Dim Olg_IMG As Image            'オリジナル
    ''' <summary>
    ''' Display copy that colour changes are applied to in place; Paint crops and rotates it for the
    ''' picture box.
    ''' </summary>
    Dim Big_IMG As Image            'テンポラリ
    ''' <summary>
    ''' Unadjusted copy of the display image; Chege_Color rebuilds Big_IMG from it before every
    ''' adjustment, so repeated changes do not stack.
    ''' </summary>
    Dim Big_IMG_Clone As Image      'クローン

    '--------------------------------
    Dim P_BOX1_CenterX As Single    'PictureBox1の中心座標(X)
    ''' <summary>
    ''' With P_BOX1_CenterX, the middle of the picture box in its own coordinates; text centres and
    ''' the red frame are placed relative to it.
    ''' </summary>
    Dim P_BOX1_CenterY As Single    'PictureBox1の中心座標(Y)
    Dim Trm1_CenterX As Single
    Dim Trm1_CenterY As Single
    ''' <summary>
    ''' LR_Val and UP_Val hold NumericUpDown14 and 18 as they were at mouse-down, and PX and PY hold
    ''' the screen cursor position at that moment, so a drag adds its whole distance to the starting
    ''' value instead of adding up per move.
    ''' </summary>
    Dim LR_Val As Integer
    Dim PX As Integer
    Dim UP_Val As Integer
    Dim PY As Integer
    Dim Mouse_Done As Boolean
    '--------------------------------

    Dim Moji_CenterX As Single
    Dim Moji_CenterY As Single
    Dim Moji_RT As Single
    Dim Moji_UP As Double
    Dim Moji_LR As Double
    ''' <summary>
    ''' Set by MouseDown and cleared by MouseUp or MouseLeave; MouseMove does nothing while it is
    ''' False.
    ''' </summary>
    Dim Moji_Mouse_Done As Boolean
    ''' <summary>
    ''' Moji_LR_Val and Moji_UP_Val are the mouse-down snapshots of NumericUpDown19 and 23, used the
    ''' same way for text drags.
    ''' </summary>
    Dim Moji_LR_Val As Integer
    Dim Moji_PX As Integer
    Dim Moji_UP_Val As Integer
    Dim Moji_PY As Integer
    '--------------------------------
    Dim ido_UP As Double        '１度での移動量
    ''' <summary>
    ''' Pixels moved per step of the offset controls, 6.8 on both axes after Load; MouseMove divides
    ''' drag distances by it, and the ValueChanged handlers multiply steps by it.
    ''' </summary>
    Dim ido_LR As Double        '１度での移動量
    ''' <summary>
    ''' UP and LR are the picture offsets in steps from NumericUpDown18 and 14; RT is its free
    ''' rotation in degrees from NumericUpDown12.
    ''' </summary>
    Dim UP As Double = 0
    Dim LR As Double = 0
    Dim RT As Double = 0
    ''' <summary>
    ''' Zoom as a factor, NumericUpDown10 divided by 100, so 1 means 100 %; PctBox_Trim_IMG divides
    ''' the canvas size by it.
    ''' </summary>
    Dim TrimR As Double = 1
    ''' <summary>
    ''' Font family name and style last used by Make_Fnt; after a fallback, FS holds the style of
    ''' the font it returned.
    ''' </summary>
    Dim F As String = ""
    Dim FS As System.Drawing.FontStyle = System.Drawing.FontStyle.Regular
    '--------------------------------
    Dim Moji_RectW As Single       ' 文字枠の幅
    Dim Moji_RectH As Single       ' 文字枠の高さ
    '--------------------------------
    Dim Moji_Line As Boolean        '白帯を使用するかどうか
    ''' <summary>
    ''' Band height per NumericUpDown26 step: half the box height over 30, so 30 steps cover half
    ''' the box.
    ''' </summary>
    Dim Moji_Line_Val As Single    '単位当りのボリューム
    ''' <summary>
    ''' Height of the white band in display pixels; Button40 multiplies it by the save scale.
    ''' </summary>
    Dim Moji_Line_Heigt As Single  '白帯の太さ
    '---------------------------------------------------------------------------
    Dim txtbox_No As Integer = 0
    ''' <summary>
    ''' Five entries after Load, one per TxtBox and RdioBtn element with the same index.
    ''' </summary>
    Dim Array_Str() As STC_Array_Str
    Dim TxtBox() As TextBox         'テキストボックスrが稼動するようにコントロール配列的に
    Dim RdioBtn() As RadioButton    'ラジオボタンが稼動するようにコントロール配列的に
    Dim FLG_Re_moji As Boolean

#End Region


#Region " RadioButton 2 gaitu "

    'ラジオボタン5～8 画像加工
    Private Sub RadioButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.Click
        '----------------------------------------------------
        If Big_IMG Is Nothing Then Exit Sub
        ' Rotate holds the current turn in degrees (0, 90, 180 or 270), and every image has
        ' already been turned by it, so this handler turns by the difference to its own 270: 270
        ' from 0, 180 from 90, 90 from 180, and nothing if the picture is already there.
        If Rotate = 270 Then
            Exit Sub
        ElseIf Rotate = 0 Then
            ' The original, the display copy and its clone are turned together, so that saving
            ' from Olg_IMG and restoring from the clone keep the orientation shown on screen.
            If Not Big_IMG Is Nothing Then Big_IMG.RotateFlip(RotateFlipType.Rotate270FlipNone)
            If Not Big_IMG_Clone Is Nothing Then Big_IMG_Clone.RotateFlip(RotateFlipType.Rotate270FlipNone)
            If Not Olg_IMG Is Nothing Then Olg_IMG.RotateFlip(RotateFlipType.Rotate270FlipNone)
        End If
        If Rotate = 90 Then
            If Not Big_IMG Is Nothing Then Big_IMG.RotateFlip(RotateFlipType.Rotate180FlipNone)
            If Not Big_IMG_Clone Is Nothing Then Big_IMG_Clone.RotateFlip(RotateFlipType.Rotate180FlipNone)
            If Not Olg_IMG Is Nothing Then Olg_IMG.RotateFlip(RotateFlipType.Rotate180FlipNone)
        End If
        If Rotate = 180 Then
            If Not Big_IMG Is Nothing Then Big_IMG.RotateFlip(RotateFlipType.Rotate90FlipNone)
            If Not Big_IMG_Clone Is Nothing Then Big_IMG_Clone.RotateFlip(RotateFlipType.Rotate90FlipNone)
            If Not Olg_IMG Is Nothing Then Olg_IMG.RotateFlip(RotateFlipType.Rotate90FlipNone)
        End If
        '-------------------
        Rotate = 270
        ' The box is resized to the turned image before Trm_Lin refits the print frame, and
        ' RE_PCTBOX also moves every text line back to the box centre.
        Re_PCTBOX()
        Trm_Lin(Big_IMG)
        '------------------------
        NumericUpDown19.Value = 0
        NumericUpDown24.Value = 0
        NumericUpDown23.Value = 0
        PictureBox1.Refresh()
    End Sub
    ''' <summary>
    ''' Turns back to 0 degrees by the same difference rule: 270 from 90, 180 from 180, 90 from 270.
    ''' </summary>
    Private Sub RadioButton10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton10.Click
        If Big_IMG Is Nothing Then Exit Sub
        If Rotate = 0 Then
            Exit Sub
        End If
        If Rotate = 90 Then
            If Not Big_IMG Is Nothing Then Big_IMG.RotateFlip(RotateFlipType.Rotate270FlipNone)
            If Not Big_IMG_Clone Is Nothing Then Big_IMG_Clone.RotateFlip(RotateFlipType.Rotate270FlipNone)
            If Not Olg_IMG Is Nothing Then Olg_IMG.RotateFlip(RotateFlipType.Rotate270FlipNone)
        End If
        If Rotate = 180 Then
            If Not Big_IMG Is Nothing Then Big_IMG.RotateFlip(RotateFlipType.Rotate180FlipNone)
            If Not Big_IMG_Clone Is Nothing Then Big_IMG_Clone.RotateFlip(RotateFlipType.Rotate180FlipNone)
            If Not Olg_IMG Is Nothing Then Olg_IMG.RotateFlip(RotateFlipType.Rotate180FlipNone)
        End If
        If Rotate = 270 Then
            If Not Big_IMG Is Nothing Then Big_IMG.RotateFlip(RotateFlipType.Rotate90FlipNone)
            If Not Big_IMG_Clone Is Nothing Then Big_IMG_Clone.RotateFlip(RotateFlipType.Rotate90FlipNone)
            If Not Olg_IMG Is Nothing Then Olg_IMG.RotateFlip(RotateFlipType.Rotate90FlipNone)
        End If
        '-------------------
        Rotate = 0
        Re_PCTBOX()
        Trm_Lin(Big_IMG)
        '------------------------
        NumericUpDown19.Value = 0
        NumericUpDown24.Value = 0
        NumericUpDown23.Value = 0
        PictureBox1.Refresh()
    End Sub
    ''' <summary>
    ''' Turns to 90 degrees: 270 from 180, 180 from 270, 90 from 0, and nothing if already at 90.
    ''' </summary>
    Private Sub RadioButton11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton11.Click
        '----------------------------------------------------
        If Big_IMG Is Nothing Then Exit Sub
        If Rotate = 90 Then
            Exit Sub
        End If
        If Rotate = 180 Then
            If Not Big_IMG Is Nothing Then Big_IMG.RotateFlip(RotateFlipType.Rotate270FlipNone)
            If Not Big_IMG_Clone Is Nothing Then Big_IMG_Clone.RotateFlip(RotateFlipType.Rotate270FlipNone)
            If Not Olg_IMG Is Nothing Then Olg_IMG.RotateFlip(RotateFlipType.Rotate270FlipNone)
        End If
        If Rotate = 270 Then
            If Not Big_IMG Is Nothing Then Big_IMG.RotateFlip(RotateFlipType.Rotate180FlipNone)
            If Not Big_IMG_Clone Is Nothing Then Big_IMG_Clone.RotateFlip(RotateFlipType.Rotate180FlipNone)
            If Not Olg_IMG Is Nothing Then Olg_IMG.RotateFlip(RotateFlipType.Rotate180FlipNone)
        End If
        If Rotate = 0 Then
            If Not Big_IMG Is Nothing Then Big_IMG.RotateFlip(RotateFlipType.Rotate90FlipNone)
            If Not Big_IMG_Clone Is Nothing Then Big_IMG_Clone.RotateFlip(RotateFlipType.Rotate90FlipNone)
            If Not Olg_IMG Is Nothing Then Olg_IMG.RotateFlip(RotateFlipType.Rotate90FlipNone)
        End If
        '-------------------
        Rotate = 90
        Re_PCTBOX()
        Trm_Lin(Big_IMG)
        '------------------------
        NumericUpDown19.Value = 0
        NumericUpDown24.Value = 0
        NumericUpDown23.Value = 0
        PictureBox1.Refresh()
    End Sub
    ''' <summary>
    ''' Turns to 180 degrees: 270 from 270, 180 from 0, 90 from 90, and nothing if already at 180.
    ''' </summary>
    Private Sub RadioButton12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton12.Click
        If Big_IMG Is Nothing Then Exit Sub
        If Rotate = 180 Then
            Exit Sub
        End If
        If Rotate = 270 Then
            If Not Big_IMG Is Nothing Then Big_IMG.RotateFlip(RotateFlipType.Rotate270FlipNone)
            If Not Big_IMG_Clone Is Nothing Then Big_IMG_Clone.RotateFlip(RotateFlipType.Rotate270FlipNone)
            If Not Olg_IMG Is Nothing Then Olg_IMG.RotateFlip(RotateFlipType.Rotate270FlipNone)
        End If
        If Rotate = 0 Then
            If Not Big_IMG Is Nothing Then Big_IMG.RotateFlip(RotateFlipType.Rotate180FlipNone)
            If Not Big_IMG_Clone Is Nothing Then Big_IMG_Clone.RotateFlip(RotateFlipType.Rotate180FlipNone)
            If Not Olg_IMG Is Nothing Then Olg_IMG.RotateFlip(RotateFlipType.Rotate180FlipNone)
        End If
        If Rotate = 90 Then
            If Not Big_IMG Is Nothing Then Big_IMG.RotateFlip(RotateFlipType.Rotate90FlipNone)
            If Not Big_IMG_Clone Is Nothing Then Big_IMG_Clone.RotateFlip(RotateFlipType.Rotate90FlipNone)
            If Not Olg_IMG Is Nothing Then Olg_IMG.RotateFlip(RotateFlipType.Rotate90FlipNone)
        End If
        '-------------------
        Rotate = 180
        Re_PCTBOX()
        Trm_Lin(Big_IMG)
        '------------------------
        NumericUpDown19.Value = 0
        NumericUpDown24.Value = 0
        NumericUpDown23.Value = 0
        PictureBox1.Refresh()
    End Sub
#End Region

#Region " 画像加工/文字入れ "


    ''' <summary>
    ''' Enables exactly one of the two control groups from Gazo_ON and greys the other: GroupBox2 in
    ''' image mode, GroupBox1 in text mode. Entering text mode calls Txt_Yuko(-1), so the slot in
    ''' txtbox_No gets its text box enabled and its font, colour and offsets loaded into the shared
    ''' controls.
    ''' </summary>
    Private Sub Gazo_Moji()
        '-------------------
        If Gazo_ON = True Then
            GroupBox2.Enabled = True
            GroupBox2.BackColor = Color.LightYellow
            GroupBox1.Enabled = False
            GroupBox1.BackColor = System.Drawing.Color.Silver
        Else
            GroupBox2.Enabled = False
            GroupBox2.BackColor = System.Drawing.Color.Silver
            GroupBox1.Enabled = True
            GroupBox1.BackColor = Color.LightYellow
            Txt_Yuko(-1)


        End If
        '-------------------
    End Sub

    '-------------------
    Private Sub Moji_090_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Everything is made visible first, so each mode only hides what it lacks: mode 3 hides
        ' the reload button and the count, mode 0 hides both groups and the size, reset, reload
        ' and save controls, and modes other than 0, 1 and 3 only change the title.
        GroupBox2.Visible = True
        GroupBox1.Visible = True
        RadioButton1.Visible = True
        RadioButton2.Visible = True
        ComboBox1.Visible = True          'サイズリスト
        Button41.Visible = True
        Button40.Visible = True
        Button2.Visible = True
        NumericUpDown6.Visible = True
        If MJ_pram.prm_mode = 3 Then
            Text = "学校写真拡大モード"
            '---------------------
            '  作成枚数
            '---------------------
            Button2.Visible = False
            NumericUpDown6.Visible = False
            '---------------------
        ElseIf MJ_pram.prm_mode = 0 Then
            Text = "マルチモード"
            GroupBox2.Visible = False
            GroupBox1.Visible = False
            RadioButton1.Visible = False
            RadioButton2.Visible = False
            ComboBox1.Visible = False          'サイズリスト
            Button41.Visible = False
            Button40.Visible = False
            Button2.Visible = False
            NumericUpDown6.Visible = False
        ElseIf MJ_pram.prm_mode = 1 Then
        Else
            Text = "文字入れモード"
        End If
        '------------------------------------------------------------------------
        FLG_Re_moji = False
        ' These arrays pair each text box with its radio button by index, and the shared handlers
        ' depend on that pairing.
        TxtBox = New TextBox() {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5}
        RdioBtn = New RadioButton() {RadioButton3, RadioButton4, RadioButton6, RadioButton7, RadioButton8}
        ComboBox1.Items.Clear()
        For A = 0 To MJ_pram.size_list.Length - 1
            ComboBox1.Items.Add(MJ_pram.size_list(A).name)
        Next
        CMB_Size_INDEX = 0
        ComboBox1.SelectedIndex = CMB_Size_INDEX
        '----------------------------
        'コンボボックスにフォント名をセット
        ComboBox2.Items.Clear()
        ComboBox2.Items.AddRange(MJ_pram.ffs)
        ComboBox2.SelectedIndex = 0

        ReDim Array_Str(TxtBox.Length - 1)
        For A = 0 To TxtBox.Length - 1
            ' The index is stored as the control's Name, so TxtBox_Chang and RdoBtn_Click can
            ' convert sender.Name back into an Array_Str index.
            TxtBox(A).Name = A
            AddHandler TxtBox(A).TextChanged, AddressOf TxtBox_Chang

            RdioBtn(A).Name = A
            AddHandler RdioBtn(A).Click, AddressOf RdoBtn_Click

            '表示順にそって追加
            Array_Str(A).TXT = "" '表示順

            Array_Str(A).Txt_LR = 0
            Array_Str(A).Txt_UD = 0
            ' Font and brush stay Nothing until Txt_Yuko first activates the slot and creates
            ' them.
            Array_Str(A).Txt_Fnt = Nothing
            Array_Str(A).Txt_Col = Nothing

        Next
        txtbox_No = 0
        '--------------------------------------
        UP = 0
        LR = 0
        RT = 0
        TrimR = 1
        ' One offset step is 6.8 pixels horizontally and vertically; the drag and offset handlers
        ' all use these two values.
        ido_UP = 6.8
        ido_LR = 6.8
        ' Any control whose value changes here fires its ValueChanged handler; the text handlers
        ' among them index Array_Str, which was sized above.
        NumericUpDown10.Value = 100
        NumericUpDown12.Value = 0
        NumericUpDown14.Value = 0
        NumericUpDown18.Value = 0
        NumericUpDown19.Value = 0
        NumericUpDown24.Value = 0
        NumericUpDown23.Value = 0
        ' Starts from the first print size's ratio, matching ComboBox1's selection above.
        PRINT_HIRITU = MJ_pram.size_list(CMB_Size_INDEX).Hiritsu
        ' Starts in image mode; Gazo_Moji then enables GroupBox2 only.
        Gazo_ON = True                     '画像調整(初期値)
        RadioButton1.Checked = Gazo_ON
        Gazo_Moji()
        '-----------------------------------------------------------
    End Sub

    ']=======================================================================[
    ' ＊　画像読込と拡大/縮小と回転/トリミング処理　MOUSE用 
    ']=======================================================================[
    Private Sub Moji_090_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' With no path the form stays empty, and Paint exits early because Big_IMG is Nothing.
        If MJ_pram.prm_IMG_Path = "" Then Exit Sub

        ' Order matters: Image_IN sets the images and PICT_HIRITSU, RE_PCTBOX sizes the box from
        ' them, and Trm_Lin needs both ratios.
        Image_IN()
        Re_PCTBOX()
        ' In mode 0 the frame uses the picture's own long-to-short ratio, so Trm_Lin makes it
        ' cover the whole image: 680 by 453 gives 1.5, and the frame comes out 680 by 453.
        If MJ_pram.prm_mode = 0 Then
            If Big_IMG.Width > Big_IMG.Height Then
                PRINT_HIRITU = Big_IMG.Width / Big_IMG.Height
            Else
                PRINT_HIRITU = Big_IMG.Height / Big_IMG.Width
            End If
        End If
        Trm_Lin(Big_IMG)
        ' Activates slot 0, since txtbox_No is still 0, creating its font and brush so that text
        ' typed into TextBox1 can be drawn.
        Txt_Yuko()

        PictureBox1.Refresh()
    End Sub


    '指定されたサイズと比率でクロップ画面に当てはめ
    Private Sub Trm_Lin(ByRef IMG As Image)

        '------------------------
        '元画像の比率が決定
        '------------------------
        If MJ_pram.prm_IMG_Path = "" Then Exit Sub
        Dim AAA0 As Integer = 0
        ' Fits the largest frame of the print ratio inside the display image. For a landscape 680
        ' by 453 copy (ratio 1.5) and print ratio 1.78, the print is longer, so the width stays
        ' 680 and the height becomes 680 / 1.78 = 382. With 1.25 the height stays 453 and the
        ' width becomes 566.
        If IMG.Width > IMG.Height Then     '横長ｵﾘｼﾞﾅﾙ画像
            If PRINT_HIRITU > PICT_HIRITSU Then                 '横長プリント
                prm_ImageW = IMG.Width + AAA0                     '横幅いっぱい
                prm_ImageH = prm_ImageW / PRINT_HIRITU     '縦は当比率に調整
            Else                                                '縦長プリント
                prm_ImageH = IMG.Height + AAA0                    '縦幅いっぱい
                prm_ImageW = prm_ImageH * PRINT_HIRITU     '横は当比率に調整
            End If
        Else                                    '縦長ｵﾘｼﾞﾅﾙ画像
            ' Portrait mirror of the same rule, with the long side vertical: a longer print ratio
            ' keeps the full height and divides it to get the width; otherwise the full width is
            ' multiplied to get the height.
            If PRINT_HIRITU > PICT_HIRITSU Then
                prm_ImageH = IMG.Height + AAA0                    '縦幅いっぱい
                prm_ImageW = prm_ImageH / PRINT_HIRITU
            Else
                prm_ImageW = IMG.Width + AAA0                     '横幅いっぱい
                prm_ImageH = prm_ImageW * PRINT_HIRITU
            End If
        End If
        ' Kept as the 100 % frame size for the red frame in Paint and for Trim_BIG_SMALL.
        Defalt_prm_ImageW = prm_ImageW
        Defalt_prm_ImageH = prm_ImageH
        '----------------------------------

    End Sub


    '-------------------
    Public Sub RE_PCTBOX()
        '------------------------
        'ピクチャーボックスの大きさを比率に当てはめる
        '----------------------------------
        '元画像の比率に合うように、ピクチャーボックスの大きさと位置が決定される
        If Olg_IMG.Width > Olg_IMG.Height Then    '横長ｵﾘｼﾞﾅﾙ画像
            ' One side is fixed at 680 and the other copied from Big_IMG, and the box is centred
            ' in the 680-pixel area: a landscape copy 454 high leaves 226 pixels, so Top is 5 +
            ' 113 = 118. The orientation test on Olg_IMG matches Big_IMG because both are always
            ' turned together.
            PictureBox1.Width = 680
            PictureBox1.Height = Big_IMG.Height   '縦は当比率に調整
            PictureBox1.Left = P_BOX1_L           '座標指定時と同じ値を入れる
            PBX1_ResizeX = 0
            PBX1_ResizeY = 680 - PictureBox1.Height
            PictureBox1.Top = P_BOX1_T + (PBX1_ResizeY / 2) '座標指定時と同じ値を入れる
        Else                                    '縦長ｵﾘｼﾞﾅﾙ画像
            PictureBox1.Height = 680
            PictureBox1.Width = Big_IMG.Width     '横は当比率に調整
            ' Portrait case: 680 high, with half the unused width added to Left; a copy 454 wide
            ' gives Left = 19 + 113 = 132.
            PBX1_ResizeX = 680 - PictureBox1.Width
            PBX1_ResizeY = 0
            PictureBox1.Left = P_BOX1_L + (PBX1_ResizeX / 2) '座標指定時と同じ値を入れる
            PictureBox1.Top = P_BOX1_T                    '座標指定時と同じ値を入れる
        End If
        '-------------------
        P_BOX1_CenterX = PictureBox1.Width / 2                      'PictureBox1の中心座標(X)
        P_BOX1_CenterY = PictureBox1.Height / 2                     'PictureBox1の中心座標(Y)
        Trm1_CenterX = P_BOX1_CenterX
        Trm1_CenterY = P_BOX1_CenterY
        '------------------------
        For A = 0 To Array_Str.Length - 1
            Array_Str(A).Center_X = P_BOX1_CenterX
            Array_Str(A).Center_Y = P_BOX1_CenterY
            Array_Str(A).Txt_LR = 0
            Array_Str(A).Txt_UD = 0
        Next
        ' A thirtieth of half the box height: a box 680 high gives 11.33 pixels per
        ' NumericUpDown26 step. Moji_Line_Heigt is only recomputed when NumericUpDown26 or
        ' CheckBox1 changes.
        Moji_Line_Val = (PictureBox1.Height / 2) / 30
        '------------------------
        System.Windows.Forms.Application.DoEvents()
    End Sub

    '-------------------
    Private Sub Image_IN()
        ' Each image is disposed before its field is replaced, so reloading does not keep old
        ' bitmaps alive.
        If Not Olg_IMG Is Nothing Then
            Olg_IMG.Dispose()
            Olg_IMG = Nothing
        End If
        '----------------------------------------------
        Olg_IMG = MJ_ImgFilter.Load_image(MJ_pram.prm_IMG_Path, False)
        System.Windows.Forms.Application.DoEvents()

        If Not Big_IMG Is Nothing Then
            Big_IMG.Dispose()
            Big_IMG = Nothing
        End If
        ' Display copy requested at 680 by 680 from the original; everything on screen works in
        ' its pixels.
        Big_IMG = MJ_Thumb.TH_FncThumb(Olg_IMG, 680, 680)
        If Not Big_IMG_Clone Is Nothing Then
            Big_IMG_Clone.Dispose()
            Big_IMG_Clone = Nothing
        End If
        ' The unadjusted copy is taken before any colour change, so Chege_Color can restore from
        ' it.
        Big_IMG_Clone = Big_IMG.Clone
        ' Long side over short side, e.g. 680 by 453 gives 1.50; the result is never below 1.
        PICT_HIRITSU = Math.Max(Big_IMG.Width, Big_IMG.Height) / Math.Min(Big_IMG.Width, Big_IMG.Height)
        ' Every loaded image starts unturned, with the 0 button pressed.
        Rotate = 0
        RadioButton10.Checked = True
        '--------------------------------------------------------------------
    End Sub
    '-------------------
    Private Function PctBox_Trim_IMG(Optional ByRef TRIMING As Image = Nothing, _
                                        Optional ByVal Scall As Single = 1) As Image

        Dim NW As Single
        Dim HW As Single
        ' The canvas is the box size divided by the zoom, times Scall. At 125 % a 680 by 454 box
        ' gives 544 by 363, which Paint stretches back to the box, enlarging the picture. Saving
        ' passes Scall as the original-to-display width ratio, so the same view comes out at full
        ' resolution.
        Dim MW As Single = (PictureBox1.Width / TrimR) * Scall
        Dim MH As Single = (PictureBox1.Height / TrimR) * Scall
        Dim DSTIMG As Image = New Bitmap(CInt(MW), CInt(MH))
        Dim GR As Graphics = Graphics.FromImage(DSTIMG)
        NW = (MW / 2)
        HW = (MH / 2)
        '＊中心点を基準に
        GR.TranslateTransform(NW, HW)
        ' The origin is the canvas centre, and RT is applied about it, so the picture turns around
        ' the middle of the view.
        GR.RotateTransform(RT)

        ' The parameter is ByRef, so when the caller passes a variable holding Nothing, that
        ' variable is also set to Big_IMG.
        If TRIMING Is Nothing Then
            TRIMING = Big_IMG
        End If

        ' The image is drawn centred on the origin, then shifted by LR and UP steps of 6.8 pixels
        ' times Scall: LR 10 moves it 68 display pixels to the right, or 680 pixels at Scall 10.
        GR.DrawImage(TRIMING, _
              -CSng(((TRIMING.Width / 2) - ((ido_LR * LR * Scall)))), _
              -CSng(((TRIMING.Height / 2) - ((ido_UP * UP * Scall)))), _
                    TRIMING.Width, TRIMING.Height)

        GR.ResetTransform()
        GR.Dispose()
        Return DSTIMG
    End Function

    '-------------------
    Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint

        ' Nothing is drawn until a picture is loaded.
        If Big_IMG Is Nothing Then Exit Sub
        ' Recreates the unadjusted copy if it is missing, so later colour changes still have a
        ' base.
        If Big_IMG_Clone Is Nothing Then
            Big_IMG_Clone = Big_IMG.Clone
        End If

        '-------------------
        Dim GR As Graphics = e.Graphics
        Dim DSTIMG As Image
        ' The cropped, rotated and zoomed view is stretched to the box, then freed at once,
        ' because Paint builds a new one on every repaint.
        DSTIMG = PctBox_Trim_IMG()
        e.Graphics.DrawImage(DSTIMG, 0, 0, PictureBox1.Width, PictureBox1.Height)
        DSTIMG.Dispose()
        DSTIMG = Nothing
        '------------------------
        '白帯の作成
        If Moji_Line = True Then
            ' The white band covers the bottom Moji_Line_Heigt pixels across the full width.
            GR.FillRectangle(Brushes.White, _
                             0, _
                             PictureBox1.Height - Moji_Line_Heigt, _
                             PictureBox1.Width, _
                             PictureBox1.Height)
        End If

        '-------------------
        For A = 0 To Array_Str.Length - 1
            ' Only slots with text are drawn; this relies on Txt_Yuko having given the slot a font
            ' and a brush.
            If Not Array_Str(A).TXT = "" Then
                Dim aSize As Size     '' Size 構造体
                ' The measured size lets the string be drawn with its centre, not its top-left
                ' corner, on Center_X and Center_Y, so rotation turns it around its middle.
                aSize = TextRenderer.MeasureText(GR, Array_Str(A).TXT, Array_Str(A).Txt_Fnt) ' 文字長
                Moji_RectW = aSize.Width
                Moji_RectH = aSize.Height

                ' Each line gets its own translate and rotate, which are reset after drawing so
                ' the next line starts again in box coordinates.
                GR.TranslateTransform(Array_Str(A).Center_X, Array_Str(A).Center_Y)
                GR.RotateTransform(Array_Str(A).Txt_RT)
                GR.DrawString(Array_Str(A).TXT, Array_Str(A).Txt_Fnt, _
                              Array_Str(A).Txt_Col, (-aSize.Width) / 2, (-aSize.Height) / 2 _
                              )
                GR.ResetTransform()
            End If
        Next
        GR.ResetTransform()

        ' The red frame is the 100 % print frame divided by MJ_pram.Print_Margin, centred on the
        ' box and drawn 3 pixels wide. Zoom does not resize it; the picture changes size under it
        ' instead.
        Dim MgnW0 As Single = Defalt_prm_ImageW / MJ_pram.Print_Margin
        Dim MgnH0 As Single = Defalt_prm_ImageH / MJ_pram.Print_Margin
        Dim MgnW As Single = -MgnW0 / 2
        Dim MgnH As Single = -MgnH0 / 2

        Dim PenD As New Pen(Color.Red, 3)

        ' Translating to the centre, less one pixel, lets the rectangle be given as minus half its
        ' size.
        GR.TranslateTransform(P_BOX1_CenterX - 1, P_BOX1_CenterY - 1)
        GR.DrawRectangle(PenD, MgnW, MgnH, MgnW0, MgnH0)
        PenD.Dispose()
        GR.ResetTransform()
        '------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Snapshots the screen cursor and the current offset values of both modes, so MouseMove can
    ''' work from the total drag distance.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        Moji_Mouse_Done = True
        PX = Cursor.Position.X
        PY = Cursor.Position.Y
        LR_Val = NumericUpDown14.Value
        UP_Val = NumericUpDown18.Value
        Moji_LR_Val = NumericUpDown19.Value
        Moji_UP_Val = NumericUpDown23.Value
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Moji_Mouse_Done = False
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If Moji_Mouse_Done = False Then Exit Sub
        ' Drag distance since mouse-down, converted to steps by dividing by 6.8 and added to the
        ' start value: 34 pixels to the right from a start of 2 gives 2 + 5 = 7.
        Dim NextX As Integer = Cursor.Position.X - PX
        Dim NextY As Integer = Cursor.Position.Y - PY
        If Gazo_ON = True Then
            Dim MZX As Integer = LR_Val + (NextX / ido_LR)
            Dim MZY As Integer = UP_Val + (NextY / ido_UP)
            '----------------------------------------------------------
            If MZX > NumericUpDown14.Maximum Then MZX = NumericUpDown14.Maximum
            If MZX < NumericUpDown14.Minimum Then MZX = NumericUpDown14.Minimum
            If MZY > NumericUpDown18.Maximum Then MZY = NumericUpDown18.Maximum
            If MZY < NumericUpDown18.Minimum Then MZY = NumericUpDown18.Minimum
            ' Setting the values fires their ValueChanged handlers, which store the offset and
            ' repaint.
            NumericUpDown14.Value = MZX
            NumericUpDown18.Value = MZY
        Else
            ' In text mode a drag moves only the active slot, and only if that slot has text.
            If Not Array_Str(txtbox_No).TXT = "" Then
                Dim MZX As Integer = Moji_LR_Val + (NextX / ido_LR)
                Dim MZY As Integer = Moji_UP_Val + (NextY / ido_UP)
                '----------------------------------------------------------
                If MZX > NumericUpDown19.Maximum Then MZX = NumericUpDown19.Maximum
                If MZX < NumericUpDown19.Minimum Then MZX = NumericUpDown19.Minimum
                If MZY > NumericUpDown23.Maximum Then MZY = NumericUpDown23.Maximum
                If MZY < NumericUpDown23.Minimum Then MZY = NumericUpDown23.Minimum
                NumericUpDown19.Value = MZX
                NumericUpDown23.Value = MZY
            End If
        End If
        ' DoEvents lets the repaints requested by the handlers run during the drag.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        Moji_Mouse_Done = False
    End Sub
    '-------------------
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim A As DialogResult
        '画像の読込
        If MJ_pram.prm_school_On_Off = True Then
            ' In school mode the dialog opens in the folder of the current picture.
            OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.GetParentPath(MJ_pram.prm_IMG_Path)
        Else
        End If
        A = OpenFileDialog1.ShowDialog()
        If A = DialogResult.Cancel Then Exit Sub
        MJ_pram.prm_IMG_Path = OpenFileDialog1.FileName
        ' The image controls are reset before loading, so the new picture starts at 100 %,
        ' unrotated and centred; the colour and text controls are not touched here.
        NumericUpDown10.Value = 100     '拡大/縮小率
        NumericUpDown12.Value = 0       '回転率
        NumericUpDown14.Value = 0       '左右移動
        NumericUpDown18.Value = 0       '上下移動
        ' Same order as Shown: images first, then box size, then frame.
        Image_IN()
        Re_PCTBOX()
        Trm_Lin(Big_IMG)
        PictureBox1.Refresh()
    End Sub

    '-------------------
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The path is cleared, and every bitmap, font and brush this form owns is disposed, before
        ' the form closes or opens the next one.
        MJ_pram.prm_IMG_Path = ""

        If Not PictureBox1.Image Is Nothing Then PictureBox1.Image = Nothing

        If Not Big_IMG Is Nothing Then
            Big_IMG.Dispose()
            Big_IMG = Nothing
        End If
        If Not Big_IMG_Clone Is Nothing Then
            Big_IMG_Clone.Dispose()
            Big_IMG_Clone = Nothing
        End If
        If Not Olg_IMG Is Nothing Then
            Olg_IMG.Dispose()
            Olg_IMG = Nothing
        End If
        For X = 0 To Array_Str.Length - 1
            If Not Array_Str(X).Txt_Fnt Is Nothing Then
                Array_Str(X).Txt_Fnt.Dispose()
                Array_Str(X).Txt_Fnt = Nothing
            End If
            If Not Array_Str(X).Txt_Col Is Nothing Then
                Array_Str(X).Txt_Col.Dispose()
                Array_Str(X).Txt_Col = Nothing
            End If
        Next

        ' Closes directly in school mode and as V_001_Form's sheet viewer (mode 0); the order forms
        ' are opened only in the normal flow.
        If MJ_pram.prm_school_On_Off = True OrElse MJ_pram.prm_mode = 0 Then
            Close()
            Exit Sub
        End If

        ' With no picture list, p_001 opens; otherwise an order form chosen by Ord_frm opens for
        ' the values 6, 10 and 18, and any other value opens none.
        If MJ_pram.Sel_Img Is Nothing Then
            p_001.Show()
        Else

            ' An empty auto_size gets a single entry describing the print size selected on this
            ' form.
            If MJ_pram.auto_size Is Nothing Then
                ReDim MJ_pram.auto_size(0)
                With MJ_pram.auto_size(0)
                    .size_listINDEX = CMB_Size_INDEX
                    .size_Name = MJ_pram.size_list(CMB_Size_INDEX).name
                    .size_Hiritsu = MJ_pram.size_list(CMB_Size_INDEX).Hiritsu
                End With
            End If

            Select Case Ord_frm
                Case 6 : P_081.Show()
                Case 10 : P_082.Show()
                Case 18 : P_083.Show()
            End Select
        End If
        Close()
    End Sub

    '-------------------
    Private Sub ComboBox1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectionChangeCommitted
        If Not PictureBox1.Image Is Nothing Then PictureBox1.Image = Nothing
        CMB_Size_INDEX = ComboBox1.SelectedIndex
        ' A new print size only refits the frame; the picture, zoom and offsets are kept.
        PRINT_HIRITU = MJ_pram.size_list(CMB_Size_INDEX).Hiritsu
        Trm_Lin(Big_IMG)
        PictureBox1.Refresh()
    End Sub

    '-------------------
    Private Sub RadioButton1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButton1.MouseUp
        ' Mouse-up on the radio button sets the mode, and Gazo_Moji swaps the enabled group.
        Gazo_ON = True
        Gazo_Moji()
    End Sub

    '-------------------
    Private Sub RadioButton2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButton2.MouseUp
        ' Text mode; Gazo_Moji also reactivates the current text slot.
        Gazo_ON = False
        Gazo_Moji()
    End Sub

    '-------------------
    Private Sub NumericUpDown14_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown14.ValueChanged
        ' Offsets are in steps. Trm1_CenterX records the shifted centre, e.g. step 10 gives 340 +
        ' 68 = 408 on a 680-wide box, while drawing reads LR in PctBox_Trim_IMG.
        LR = NumericUpDown14.Value
        Trm1_CenterX = P_BOX1_CenterX + (LR * ido_LR)

        PictureBox1.Refresh()
    End Sub
    '-------------------
    Private Sub NumericUpDown18_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown18.ValueChanged
        UP = NumericUpDown18.Value
        Trm1_CenterY = P_BOX1_CenterY + (UP * ido_UP)

        PictureBox1.Refresh()
    End Sub

    '-------------------
    Private Sub NumericUpDown12_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown12.ValueChanged
        ' Degrees; PctBox_Trim_IMG turns the view by RT about its centre.
        RT = NumericUpDown12.Value
        PictureBox1.Refresh()
    End Sub

    '-------------------
    Private Sub NumericUpDown10_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown10.ValueChanged
        ' Without a picture the zoom is ignored, and TrimR keeps its old value.
        If Big_IMG Is Nothing Then Exit Sub

        ' Percent to factor: 150 gives 1.5.
        TrimR = NumericUpDown10.Value / 100
        Trim_BIG_SMALL()

    End Sub

    ''' <summary>
    ''' Divides the 100 % frame width by the zoom and derives the height from the print ratio: 680
    ''' at 150 % gives 453.3 wide and, for a landscape picture at ratio 1.5, 302.2 high. Landscape
    ''' or portrait follows Big_IMG's current shape.
    ''' </summary>
    Private Sub Trim_BIG_SMALL()
        prm_ImageW = Defalt_prm_ImageW / TrimR
        If Big_IMG.Width > Big_IMG.Height Then
            prm_ImageH = prm_ImageW / PRINT_HIRITU
        Else
            prm_ImageH = prm_ImageW * PRINT_HIRITU
        End If
        PictureBox1.Refresh()
    End Sub

    '-------------------
    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        ' Resets only the controls of the current mode; their ValueChanged handlers then update
        ' the state and repaint.
        If Gazo_ON = True Then Trim_reset()
        If Gazo_ON = False Then Moji_reset()
    End Sub
    ''' <summary>
    ''' Back to 100 %, no rotation and centred, each applied through its control's handler.
    ''' </summary>
    Private Sub Trim_reset()
        NumericUpDown10.Value = 100
        NumericUpDown12.Value = 0
        NumericUpDown14.Value = 0
        NumericUpDown18.Value = 0
    End Sub
    ''' <summary>
    ''' Clears the active text line's offsets and rotation through their handlers.
    ''' </summary>
    Private Sub Moji_reset()
        NumericUpDown19.Value = 0
        NumericUpDown24.Value = 0
        NumericUpDown23.Value = 0
    End Sub
    '-------------------
    Private Sub NumericUpDown26_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown26.ValueChanged
        ' Band height is steps times Moji_Line_Val: 3 steps on a box 680 high give 34 pixels.
        Moji_Line_Heigt = NumericUpDown26.Value * Moji_Line_Val
        PictureBox1.Refresh()
    End Sub
    Private Sub CheckBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBox1.MouseUp
        ' The band follows the check box, and its height is recomputed from the current step size.
        Moji_Line = CheckBox1.Checked
        Moji_Line_Heigt = NumericUpDown26.Value * Moji_Line_Val
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Builds a pixel-sized font from the family in ComboBox2, the size in NumericUpDown22, and the
    ''' style from CheckBox2 (bold) and CheckBox3 (italic). The Font constructor throws for a style
    ''' that a family does not offer, so each case falls back to other styles and sets the check
    ''' boxes to the style that was built. If the last fallback also throws, the exception reaches
    ''' the caller.
    ''' </summary>
    Private Function Make_Fnt() As System.Drawing.Font
        Dim FN As System.Drawing.Font = Nothing
        F = ComboBox2.SelectedItem
        ' The four checks are separate Ifs, so a check box changed by a fallback can make a later
        ' check match, and that check builds the font again in the style just chosen. For example,
        ' if Regular fails and Bold succeeds, CheckBox2 is set and the Bold-only check runs next.
        If CheckBox2.Checked = False And CheckBox3.Checked = False Then
            FS = FontStyle.Regular
            Try
                FN = New System.Drawing.Font(F, NumericUpDown22.Value, _
                                 FS, GraphicsUnit.Pixel)
            Catch ex As Exception
                Try
                    FS = FontStyle.Bold
                    FN = New System.Drawing.Font(F, NumericUpDown22.Value, _
                                     FS, GraphicsUnit.Pixel)
                    CheckBox2.Checked = True
                Catch ex1 As Exception
                    FS = FontStyle.Italic
                    FN = New System.Drawing.Font(F, NumericUpDown22.Value, _
                                     FS, GraphicsUnit.Pixel)
                    CheckBox3.Checked = True
                End Try
            End Try
        End If
        If CheckBox2.Checked = True And CheckBox3.Checked = False Then
            FS = FontStyle.Bold
            Try
                FN = New System.Drawing.Font(F, NumericUpDown22.Value, _
                                 FS, GraphicsUnit.Pixel)
            Catch ex As Exception
                CheckBox2.Checked = False
                Try
                    FS = FontStyle.Regular
                    FN = New System.Drawing.Font(F, NumericUpDown22.Value, _
                                     FS, GraphicsUnit.Pixel)
                Catch ex1 As Exception
                    FS = FontStyle.Italic
                    FN = New System.Drawing.Font(F, NumericUpDown22.Value, _
                                    FS, GraphicsUnit.Pixel)
                    CheckBox3.Checked = True
                End Try
            End Try
        End If
        If CheckBox2.Checked = False And CheckBox3.Checked = True Then
            FS = FontStyle.Italic
            Try
                FN = New System.Drawing.Font(F, NumericUpDown22.Value, _
                               FS, GraphicsUnit.Pixel)
            Catch ex As Exception
                CheckBox3.Checked = False
                Try
                    FS = FontStyle.Regular
                    FN = New System.Drawing.Font(F, NumericUpDown22.Value, _
                                    FS, GraphicsUnit.Pixel)
                Catch ex1 As Exception
                    FS = FontStyle.Bold
                    FN = New System.Drawing.Font(F, NumericUpDown22.Value, _
                                    FS, GraphicsUnit.Pixel)
                    CheckBox2.Checked = True
                End Try
            End Try
        End If
        ' Both boxes ticked: tries Bold with Italic, then Bold, Italic and Regular in that order,
        ' setting the check boxes to match the first that works.
        If CheckBox2.Checked = True And CheckBox3.Checked = True Then
            FS = FontStyle.Bold Or FontStyle.Italic
            Try
                FN = New System.Drawing.Font(F, NumericUpDown22.Value, _
                                FS, GraphicsUnit.Pixel)
            Catch ex As Exception
                Try
                    FS = FontStyle.Bold
                    FN = New System.Drawing.Font(F, NumericUpDown22.Value, _
                                    FS, GraphicsUnit.Pixel)
                    CheckBox2.Checked = True
                    CheckBox3.Checked = False
                Catch ex1 As Exception
                    Try
                        FS = FontStyle.Italic
                        FN = New System.Drawing.Font(F, NumericUpDown22.Value, _
                                                    FS, GraphicsUnit.Pixel)
                        CheckBox2.Checked = False
                        CheckBox3.Checked = True
                    Catch ex2 As Exception
                        FS = FontStyle.Regular
                        FN = New System.Drawing.Font(F, NumericUpDown22.Value, _
                                                FS, GraphicsUnit.Pixel)
                        CheckBox2.Checked = False
                        CheckBox3.Checked = False
                    End Try
                End Try
            End Try
        End If
        Return FN
    End Function
    ''' <summary>
    ''' The text is trimmed before it is stored, so a line of only spaces counts as empty and is
    ''' neither drawn nor saved. Typing also makes this slot the active one.
    ''' </summary>
    Private Sub TxtBox_Chang(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim A As Integer = CType(sender, TextBox).Name
        txtbox_No = A
        Array_Str(A).TXT = Trim(TxtBox(A).Text)
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Clicking a line's radio button makes that line the active slot and loads its settings into
    ''' the shared controls.
    ''' </summary>
    Private Sub RdoBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim A As Integer = CType(sender, RadioButton).Name
        txtbox_No = A
        Txt_Yuko(A)
    End Sub
    ''' <summary>
    ''' -1 means the current slot. Only that slot's text box is enabled and pink; the others are
    ''' grey and disabled.
    ''' </summary>
    Private Sub Txt_Yuko(Optional ByVal No As Integer = -1)
        If No = -1 Then No = txtbox_No
        '--------------------------------
        For A = 0 To Array_Str.Length - 1
            If A = No Then
                TxtBox(A).Enabled = True
                TxtBox(A).BackColor = Color.LightPink
            Else
                TxtBox(A).Enabled = False
                TxtBox(A).BackColor = Color.Silver
            End If
        Next
        '--------------------------------
        If Array_Str(No).Txt_Fnt Is Nothing Then
            ' On first activation the slot gets a font from the current controls and a colour from
            ' the colour dialog.
            Array_Str(No).Txt_Fnt = Make_Fnt()
            Array_Str(No).Idx_FntName = ComboBox2.SelectedIndex
            Array_Str(No).Fnt_Size = NumericUpDown22.Value
        Else
            ' Later activations push the slot's saved font index and size back into the shared
            ' controls. Setting NumericUpDown22 to a different value fires its handler, which
            ' rebuilds this slot's font from the current controls.
            ComboBox2.SelectedIndex = Array_Str(No).Idx_FntName
            NumericUpDown22.Value = Array_Str(No).Fnt_Size
        End If
        ' Button17 shows the slot's colour, or the new brush's colour when one is created.
        If Array_Str(No).Txt_Col Is Nothing Then
            Array_Str(No).Txt_Col = Make_Brush()
        Else
            Button17.BackColor = Array_Str(No).Txt_Col.Color
        End If

        ' Reads txtbox_No, which every caller has already set to No; the handlers fired here write
        ' the same values back and recompute the slot's centre.
        NumericUpDown19.Value = Array_Str(txtbox_No).Txt_LR
        NumericUpDown23.Value = Array_Str(txtbox_No).Txt_UD
        NumericUpDown24.Value = Array_Str(txtbox_No).Txt_RT
    End Sub
    '-------------------
    Private Sub ComboBox2_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox2.SelectionChangeCommitted
        ' Font changes apply to the active slot only, and the old font is disposed before the new
        ' one replaces it. SelectionChangeCommitted fires only on a user choice, so Txt_Yuko
        ' setting SelectedIndex does not reach here.
        If Not Array_Str(txtbox_No).Txt_Fnt Is Nothing Then
            Array_Str(txtbox_No).Txt_Fnt.Dispose()
            Array_Str(txtbox_No).Txt_Fnt = Nothing
        End If
        Array_Str(txtbox_No).Idx_FntName = ComboBox2.SelectedIndex
        Array_Str(txtbox_No).Txt_Fnt = Make_Fnt()
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Uses whatever colour ColorDialog1 holds, so a new slot takes the last colour picked, and
    ''' shows it on Button17.
    ''' </summary>
    Private Function Make_Brush() As System.Drawing.SolidBrush
        Button17.BackColor = ColorDialog1.Color
        Dim BA As SolidBrush = New SolidBrush(Button17.BackColor)
        Return BA
    End Function

    ''' <summary>
    ''' Cancel keeps the old brush; on OK the slot's brush is disposed and replaced.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim A As DialogResult
        A = ColorDialog1.ShowDialog()
        If A = DialogResult.Cancel Then Exit Sub
        If Not Array_Str(txtbox_No).Txt_Col Is Nothing Then
            Array_Str(txtbox_No).Txt_Col.Dispose()
            Array_Str(txtbox_No).Txt_Col = Nothing
        End If
        Array_Str(txtbox_No).Txt_Col = Make_Brush()
        PictureBox1.Refresh()
    End Sub
    ''' <summary>
    ''' Any exception is swallowed; if Make_Fnt throws, the slot is left with no font.
    ''' </summary>
    Private Sub NumericUpDown22_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown22.ValueChanged
        Try
            If Not Array_Str(txtbox_No).Txt_Fnt Is Nothing Then
                Array_Str(txtbox_No).Txt_Fnt.Dispose()
                Array_Str(txtbox_No).Txt_Fnt = Nothing
            End If
            Array_Str(txtbox_No).Fnt_Size = NumericUpDown22.Value
            Array_Str(txtbox_No).Txt_Fnt = Make_Fnt()
            PictureBox1.Refresh()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub NumericUpDown19_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown19.ValueChanged
        Array_Str(txtbox_No).Txt_LR = NumericUpDown19.Value
        ' The centre is the box centre plus steps times 6.8: step -10 on a 680-wide box gives 340
        ' - 68 = 272.
        Array_Str(txtbox_No).Center_X = P_BOX1_CenterX + (Array_Str(txtbox_No).Txt_LR * ido_LR)
        PictureBox1.Refresh()
    End Sub
    '-------------------
    Private Sub NumericUpDown23_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown23.ValueChanged
        ' Same rule vertically; positive steps move the line down, because Y grows downward.
        Array_Str(txtbox_No).Txt_UD = NumericUpDown23.Value
        Array_Str(txtbox_No).Center_Y = P_BOX1_CenterY + (Array_Str(txtbox_No).Txt_UD * ido_UP)
        PictureBox1.Refresh()
    End Sub
    '-------------------
    Private Sub NumericUpDown24_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown24.ValueChanged
        ' Degrees, applied about the line's centre in Paint.
        Array_Str(txtbox_No).Txt_RT = NumericUpDown24.Value
        PictureBox1.Refresh()
    End Sub
    '-------------------
    Private Sub NumericUpDown17_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown17.ValueChanged
        '------------------------------------------------------------------------
        Chege_Color()
    End Sub
    '-------------------
    Private Sub NumericUpDown16_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown16.ValueChanged
        '------------------------------------------------------------------------
        Chege_Color()
    End Sub
    '-------------------
    Private Sub NumericUpDown15_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown15.ValueChanged
        '------------------------------------------------------------------------
        Chege_Color()
    End Sub
    '-------------------
    Private Sub NumericUpDown13_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown13.ValueChanged
        '------------------------------------------------------------------------
        Chege_Color()
    End Sub
    ''' <summary>
    ''' Without an argument, Big_IMG is rebuilt from the unadjusted clone and then adjusted, so each
    ''' call applies the four values from scratch. With an image, as in the save path, that image is
    ''' adjusted in place. The four control values are passed negated to MJ_Color_chenge together
    ''' with fixed extra arguments.
    ''' </summary>
    Private Function Chege_Color(Optional ByVal img As Image = Nothing) As Boolean
        '------------------------------------------------------------------------
        '
        '   指定されたクリアオプションの内容に従い画像のカラーを調整
        '
        '------------------------------------------------------------------------
        If img Is Nothing Then
            If Big_IMG Is Nothing OrElse Big_IMG_Clone Is Nothing Then Return False
            Big_IMG.Dispose()
            Big_IMG = Nothing
            Big_IMG = Big_IMG_Clone.Clone
            img = Big_IMG
        End If
        '--------------------------------
        MJ_Color_chenge(img, _
                        -NumericUpDown15.Value, _
                        -NumericUpDown16.Value, _
                        -NumericUpDown17.Value, _
                        -NumericUpDown13.Value, _
                        False, 1.5, 99.5)

        PictureBox1.Refresh()

    End Function
    ''' <summary>
    ''' Renders the current view from the original at full resolution, adds the band and text at the
    ''' same scale, saves the result, and then makes it the working picture.
    ''' </summary>
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        Dim MsgBoxResult As DialogResult
        ' Nothing is saved without a loaded picture.
        If MJ_pram.prm_IMG_Path = "" Then Exit Sub
        '------------------------
        Dim txt_fl As Boolean = False
        For X = 0 To Array_Str.Length - 1
            If Not Array_Str(X).TXT = "" Then
                txt_fl = True
                Exit For
            End If
        Next
        If NumericUpDown15.Value <> 0 _
        OrElse NumericUpDown16.Value <> 0 _
        OrElse NumericUpDown17.Value <> 0 _
        OrElse NumericUpDown13.Value <> 0 _
        OrElse NumericUpDown12.Value <> 0 _
        OrElse NumericUpDown10.Value <> 0 _
        OrElse NumericUpDown14.Value <> 0 _
        OrElse NumericUpDown18.Value <> 0 Then
            txt_fl = True
        End If


        MsgBoxResult = MessageBox.Show( _
                      "このサイズ用での文字入れ/トリミング色調整を確定しますか？" + vbCrLf + _
                      "確定後、文字入れ/トリミング色調整のキャンセルはできません" + vbCrLf, _
                      "文字入れ確認", _
                      MessageBoxButtons.OKCancel, _
                      MessageBoxIcon.Question)
        '-------------
        If MsgBoxResult = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' Form3's label and title are kept here and restored after saving, because Form3 is shown
        ' as a progress window meanwhile.
        Dim msg_A As String = Form3.Label1.Text
        Dim msg_B2 As String = Form3.Text
        Form3.Label1.Text = "画像作成/保存中です"
        Form3.Text = ""
        Form3.TopMost = True
        Form3.Show()
        System.Windows.Forms.Application.DoEvents()

        ' Original-to-display width ratio, e.g. 4080 / 680 = 6, so the canvas and the image
        ' offsets scale up sixfold.
        Dim F_Scl As Single = Olg_IMG.Width / Big_IMG.Width
        Dim DSTIMG As Image = PctBox_Trim_IMG(Olg_IMG, F_Scl) 'フリサイズ保存

        ' Colour is applied only when one of the four values is non-zero, directly on the
        ' full-size render.
        If NumericUpDown15.Value = 0 _
        AndAlso NumericUpDown16.Value = 0 _
        AndAlso NumericUpDown17.Value = 0 _
        AndAlso NumericUpDown13.Value = 0 _
        Then
        Else
            Chege_Color(DSTIMG)
        End If

        ' Recomputed as saved width over display width, so text positions, font sizes and the band
        ' map from box pixels to saved pixels, zoom included: at 200 % with the factor 6 above,
        ' the canvas is 2040 wide and the factor becomes 3.
        F_Scl = DSTIMG.Width / Big_IMG.Width
        Dim GR As Graphics = Graphics.FromImage(DSTIMG)
        ' The band height is scaled like everything else, and the band reaches the bottom edge.
        If Moji_Line = True Then
            GR.FillRectangle(Brushes.White, _
                             0, _
                             DSTIMG.Height - Moji_Line_Heigt * F_Scl, _
                             DSTIMG.Width, _
                             DSTIMG.Height)
        End If

        '***************************************
        '-------------------
        For A = 0 To Array_Str.Length - 1
            If Not Array_Str(A).TXT = "" Then
                ' Centres are scaled from box coordinates, so 340 becomes 1020 at factor 3.
                GR.TranslateTransform(Array_Str(A).Center_X * F_Scl, Array_Str(A).Center_Y * F_Scl)
                GR.RotateTransform(Array_Str(A).Txt_RT)
                ' Each line's font is rebuilt from its font index and scaled size, with the
                ' style of that line's own font.
                Dim FsA As Font = New System.Drawing.Font(MJ_pram.ffs(Array_Str(A).Idx_FntName), _
                                        Array_Str(A).Fnt_Size * F_Scl, _
                                        Array_Str(A).Txt_Fnt.Style, GraphicsUnit.Pixel)

                Dim aSize As Size     '' Size 構造体
                aSize = TextRenderer.MeasureText(GR, Array_Str(A).TXT, FsA) ' 文字長

                GR.DrawString(Array_Str(A).TXT, FsA, _
                              Array_Str(A).Txt_Col, (-aSize.Width) / 2, (-aSize.Height) / 2 _
                              )
                FsA.Dispose()
                FsA = Nothing
                GR.ResetTransform()
            End If
        Next
        GR.Dispose()

        ' The source file name, used in the normal-flow master name.
        Dim nm As String = My.Computer.FileSystem.GetName(MJ_pram.prm_IMG_Path)
        Dim sf_fn_o As String
        Dim MsterThumbFile As String
        Dim SlaveThumbFile As String
        Dim SlaveImage As Image
        Dim TQ As Integer
        Dim Vtc_Hrz As Integer
        Dim Hrtu As Double

        ' In school mode the master overwrites the source path, and the thumbnail goes to the same
        ' path with /M_IMG replaced by /T_IMG and without .jpg, as school_004_toroku reads it.
        If MJ_pram.prm_school_On_Off Then
            MsterThumbFile = MJ_pram.prm_IMG_Path
            SlaveThumbFile = MJ_pram.prm_IMG_Path
            SlaveThumbFile = System.IO.Path.ChangeExtension(SlaveThumbFile.Replace("/M_IMG", "/T_IMG"), Nothing)
            ' The school thumbnail is 100 by 69 and is made from a copy of the render, so the
            ' render itself is kept for the master save.
            SlaveImage = MJ_Thumb.TH_Func_MINI(100, 69, "", 1, DSTIMG.Clone)

            ' QR is set to 80 before each thumbnail save and to 97 before the master save below.
            QR = 80
            MJ_Thumb.TH_hozon(SlaveImage, SlaveThumbFile)
            '-------------------
        Else

            ' The normal flow saves the master in soft_fld as "Moji_", the new entry's five-digit
            ' index, "_" and the source name, so a second picture from the same photo keeps the first.
            MsterThumbFile = My.Settings.soft_fld + "\" + "Moji_" + Format(If(Sel_Img Is Nothing, 0, Sel_Img.Length), "00000") + "_" + nm
            '----------------------------------
            If Sel_Img Is Nothing Then
                ' The first entry creates the list; later saves grow it by one and keep the
                ' existing entries.
                ReDim Sel_Img(0)
            Else
                ReDim Preserve Sel_Img(Sel_Img.Length)     'ファイルネームリーストボックスを追加
            End If
            ' Ttl_Image follows the new count.
            Ttl_Image = Sel_Img.Length

            With Sel_Img(Sel_Img.Length - 1)
                ' The walk thumbnail is 186 by 152, and the 45 by 30 list thumbnail is made from
                ' it rather than from the full render.
                Dim IMG_Walk As Image = MJ_Thumb.TH_FncThumb(DSTIMG, 186, 152)    'ウォークダイアログ用サムネイルＩＭＧ作成
                ' The thumbnail file uses the same five-digit index as the master name, e.g.
                ' 00000.jpg for the first entry.
                sf_fn_o = My.Settings.soft_fld + "\" + Format((Sel_Img.Length - 1), "00000") + ".jpg"
                .ListImg = MJ_Thumb.TH_FncThumb(IMG_Walk, 45, 30)                 'リストボックス用サムネイルＩＭＧ作成
                QR = 80
                MJ_Thumb.TH_hozon(IMG_Walk, sf_fn_o)
                IMG_Walk.Dispose()
                .Exif_Thumb = sf_fn_o            'サムネイルの存在するフォルダ
                .Fil_Path = MsterThumbFile     'HD内の大元のファイルパス
                .HiQ_Thumb = ""
                .Fil_Name = System.IO.Path.GetFileName(MsterThumbFile)  'HD内のファイル名
                ' The entry records the rendered size, not the original's.
                .H = DSTIMG.Height
                .W = DSTIMG.Width
                '-------------------
                Hrtu = 0
                ' TY is 0 for landscape and 1 for portrait or square; the ratio is long side over
                ' short side rounded to 2 places, e.g. 4000 by 3000 gives 1.33.
                If DSTIMG.Width > DSTIMG.Height Then
                    Hrtu = DSTIMG.Width / DSTIMG.Height
                    Vtc_Hrz = 0
                Else
                    Hrtu = DSTIMG.Height / DSTIMG.Width
                    Vtc_Hrz = 1
                End If
                .Hiritsu = MJ_Public.ToHalfAdjust(Hrtu, 2)
                '------------------------------------------------
                .Fil_Date = ""
                .TY = Vtc_Hrz
                ' The new entry starts with no colour, contrast or sharpness settings of its own.
                .Y = 0                'ｵﾘｼﾞﾅﾙ黄色抽出率
                .M = 0                'ｵﾘｼﾞﾅﾙﾏｾﾞﾝﾀ抽出率
                .C = 0                'ｵﾘｼﾞﾅﾙｼｱﾝ抽出率
                .K = 0                'ｵﾘｼﾞﾅﾙ黒抽出率
                .CT = 0               'ｺﾝﾄﾗｽﾄ
                .SH = 0               'シャープ
                .Exif_Print = My.Settings.Exif_Print  'EfifPRINT
                '------------------------------------------------
                'REDIMで要素が増えるので、ここで要素数を決めています
                '------------------------------------------------------
                '-------------------------------------

                ReDim .Fil_Order(size_list.Length - 1)


                ' One order line per print size, all marked as processed; only the size chosen
                ' here gets NumericUpDown6's count, and the rest get 0.
                For A = 0 To size_list.Length - 1               '注文情報の整理ライン----------------------------------
                    .Fil_Order(A).dpof_date = False                '枚数をゼロの状態は、無効/
                    .Fil_Order(A).Moji_Kako = True              'True or False
                    If CMB_Size_INDEX = A Then
                        .Fil_Order(A).order_count = CType(NumericUpDown6.Value, Integer)
                    Else
                        .Fil_Order(A).order_count = 0
                    End If

                Next

            End With

            '-------------------
        End If

        QR = 97
        ' If TH_ExifFile returns False, TH_hozon saves the render without it.
        If Not MJ_ExifReader.TH_ExifFile(prm_IMG_Path, DSTIMG, MsterThumbFile, DSTIMG, False) Then
            MJ_Thumb.TH_hozon(DSTIMG, MsterThumbFile)
        End If

        Form3.Label1.Text = msg_A
        Form3.Text = msg_B2
        Form3.TopMost = False
        Form3.Close()
        System.Windows.Forms.Application.DoEvents()
        ' The saved file becomes the current picture: Image_IN reloads it, resetting rotation to
        ' 0, and Trim_reset clears zoom, rotation and offsets so it is shown as saved.
        MJ_pram.prm_IMG_Path = MsterThumbFile
        Image_IN()
        Trim_reset()
        PictureBox1.Refresh()
        '-----------------------------------------------
        MsgBoxResult = MessageBox.Show( _
                      "画像調整/文字入が正常に完了しました。（表示画像は加工の完了した画像です）" + vbCrLf + _
                      "入力されている文字をクリアしますか？　連続して作業する場合は画像を読込ませてください", _
                      "お知らせ", _
                      MessageBoxButtons.YesNo)
        ' Yes clears each line's text, font index, offsets and rotation, and empties the text
        ' boxes, while fonts and brushes stay. Emptying a text box fires TxtBox_Chang, which moves
        ' txtbox_No, so it is set back to 0 afterwards.
        If MsgBoxResult = Windows.Forms.DialogResult.Yes Then
            'ボタンがクリックされたときの処理
            For A = 0 To Array_Str.Length - 1
                Array_Str(A).TXT = ""
                Array_Str(A).Idx_FntName = 0
                Array_Str(A).Txt_LR = 0
                Array_Str(A).Txt_UD = 0
                Array_Str(A).Txt_RT = 0
                TxtBox(A).Text = ""
            Next
            '------------------------------
            txtbox_No = 0
            ' Zeroing these writes zeros into slot 0 through their handlers.
            NumericUpDown19.Value = 0
            NumericUpDown24.Value = 0
            NumericUpDown23.Value = 0
        Else
            '指定もない
        End If

    End Sub

    ''' <summary>
    ''' Changes the count for the selected size on the newest Sel_Img entry; when there are no
    ''' entries there is nothing to update.
    ''' </summary>
    Private Sub NumericUpDown6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown6.ValueChanged
        If Sel_Img Is Nothing Then Exit Sub
        Sel_Img(Sel_Img.Length - 1).Fil_Order(CMB_Size_INDEX).order_count = CType(NumericUpDown6.Value, Integer)
    End Sub



#End Region

    ''' <summary>
    ''' Empty; font changes are handled in SelectionChangeCommitted, which ignores index changes
    ''' made in code.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

    End Sub
End Class
