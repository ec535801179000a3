' Runs an order screen that pages through the images in MJ_pram.Sel_Img, 6, 10 or 18 slots at a
' time, where each slot sets a print size, a count, date printing and colour values for one image.
' MJ_NewLoad must run first: it stores the form in Frm, wires each control to a handler with the
' slot number in its Tag, measures slot 0's picture frame and opens the kept page through
' Disply_On. Hyouji maps a page to image indices and GamenOn fills each slot, auto-picking the
' size whose ratio is nearest the image's before Chenge_Order_IMG redraws the preview with frame,
' date, counts and a pixel-count mark. Control handlers call Hensu_Set first, so Chice_SelNo and
' Chic_Cmb_Size_Idx point at the touched slot, then write the change into Sel_Img and redraw that
' slot. Paging, layout switching and the add and stop buttons close or reopen forms, and the
' current page survives in MJ_pram.Chice_NowPage.
Option Strict Off
Imports System.IO

Module MJ_IF

    Enum IF_display
        nomalPc = 0
        widePc = 1
    End Enum

    ''' <summary>
    ''' Each value is a slot count per page; Ord_frm is compared against these in MJ_NewLoad and
    ''' FrmON to decide which radio button is lit and which form opens.
    ''' </summary>
    Enum IF_ORDER_FRM As Integer
        L = 6
        M = 10
        S = 18
    End Enum
    Public Ord_frm As Integer  '注文に使用する画像一覧の数　６、10、18 の形態がある　coboboxのTAGに収め、初期に一覧は制作する 一時数は外部で制作し別に保管する

    ''' <summary>
    ''' Serves three roles in this module: the default page size in PageNo when ather_From is True,
    ''' the pixel inset of the date text from the preview's bottom-right corner, and the number of
    ''' fade steps in kieru_frm.
    ''' </summary>
    Public Const Order_Form As Integer = 10

    '注文後画面のサイズ　開設時にデータとして取得　
    Private Frm As IF_Frm
    Private PctBox_TOP As Integer
    Private PctBox_LFT As Integer
    Private PctBox_W As Integer
    Private PctBox_H As Integer
    ''' <summary>
    ''' Compared in Chenge_Order_IMG with each image's own ratio to decide whether a landscape
    ''' preview fills the frame's width or its height.
    ''' </summary>
    Private PctBox_Hiritsu As Single

    ''' <summary>
    ''' Absolute index into MJ_pram.Sel_Img of the image in the last touched slot, not a slot
    ''' number; SelImgNO derives it from the page and slot.
    ''' </summary>
    Public Chice_SelNo As Integer
    ''' <summary>
    ''' Index into size_list and into each image's Fil_Order; shared state read by Chenge_Order_IMG
    ''' and the handlers, so it must be set for the right slot, by GamenIn or Cmb_Size_IDX, before
    ''' any drawing or order update.
    ''' </summary>
    Public Chic_Cmb_Size_Idx As Integer
    Public Ttl_Image As Integer
    Public Chice_GPBOX_No As Integer
    ''' <summary>
    ''' Holds the ratios of MJ_pram.auto_size in the same order, so position i here pairs with
    ''' auto_size(i) in GamenIn.
    ''' </summary>
    Private auto_size_hiritsu() As Single
    Private ToolTip1 As ToolTip
    Private Tooltip2 As ToolTip
    Private Check_ON_Color As Color = Color.Orange
    Private Check_OFF_Color As Color = Color.DarkGray
    ''' <summary>
    ''' These three display flags are reset on every MJ_NewLoad (count on, date and high-quality
    ''' off), changed by the header check boxes and read while drawing each preview.
    ''' </summary>
    Private PCT_ON_DATE As Boolean = False
    Private PCT_ON_CUNT As Boolean = False
    Private PCT_QR As Boolean = False
    ''' <summary>
    ''' Written by Str_Gaso as a side effect and read straight after it as a tooltip, so it only
    ''' describes the slot just drawn.
    ''' </summary>
    Private Gaso_Lebel As String = ""

    ''' <summary>
    ''' Takes the form to drive, wires its handlers, fills the size combos, sets tooltips and header
    ''' state, works out the page count and then draws the kept page; Ord_frm must already hold the
    ''' layout's slot count.
    ''' </summary>
    Public Sub MJ_NewLoad(ByVal fm As IF_Frm)
        Chice_SelNo = -1
        Frm = fm
        AddHandler fm.IF_btn_ord_RTN.MouseUp, AddressOf btn_ord_RTN
        AddHandler fm.IF_btn_ord_TOP.MouseUp, AddressOf btn_ord_TOP
        AddHandler fm.IF_btn_ord_NXT.MouseUp, AddressOf btn_ord_NXT
        AddHandler fm.IF_btn_ord_LST.MouseUp, AddressOf btn_ord_LST
        AddHandler fm.IF_btn_ord_OK.Click, AddressOf btn_ord_OK
        AddHandler fm.IF_btn_ord_stop.Click, AddressOf btn_ord_stop
        AddHandler fm.IF_btn_ord_cnt.Click, AddressOf btn_ord_cnt
        AddHandler fm.IF_chk_QR.MouseUp, AddressOf chk_QR
        AddHandler fm.IF_rdo_L.MouseUp, AddressOf rdo_L
        AddHandler fm.IF_rdo_M.MouseUp, AddressOf rdo_M
        AddHandler fm.IF_rdo_S.MouseUp, AddressOf rdo_S
        AddHandler fm.IF_chk_cnt.MouseUp, AddressOf chk_cnt
        AddHandler fm.IF_chk_date.MouseUp, AddressOf chk_date
        AddHandler fm.IF_cmb_sort.SelectionChangeCommitted, AddressOf cmb_sort
        '----------------入れる写真の大きさ取得-------------------------------------------
        With fm
            ' Slot 0's frame is measured before any drawing because Chenge_Order_IMG moves and
            ' resizes each picture box; every slot is later laid out with these same values.
            PctBox_TOP = .IF_order_pictbox(0).Top
            PctBox_LFT = .IF_order_pictbox(0).Left
            PctBox_W = .IF_order_pictbox(0).Width
            PctBox_H = .IF_order_pictbox(0).Height
        End With
        'フレームのの大きさを記録　次以降の写真大きさ変更用
        PctBox_Hiritsu = ToHalfAdjust(PctBox_W / PctBox_H, 2)
        '-------------------------------------------------------------------------------------
        '選択サイズ
        Dim sizeTextail As String = ""
        ' Copies each auto size ratio and builds the caption listing the size names, separated by
        ' ideographic spaces.
        ReDim auto_size_hiritsu(MJ_pram.auto_size.Length - 1)
        For p = 0 To MJ_pram.auto_size.Length - 1
            '写真倍率
            auto_size_hiritsu(p) = MJ_pram.auto_size(p).size_Hiritsu
            sizeTextail = sizeTextail & "【 " & MJ_pram.auto_size(p).size_Name & " 】" & ChrW(12288)
        Next p

        ' Auto selection is shown as on only when there is more than one candidate; GamenIn
        ' likewise only compares ratios in that case.
        If MJ_pram.auto_size.Length > 1 Then
            fm.IF_txt_size.Text = "サイズ自動選択ＯＮ：" & sizeTextail
        Else
            fm.IF_txt_size.Text = "サイズ自動選択ＯＦＦ：" & sizeTextail
        End If

        '-------------------------------------------------------------------------------------
        '
        Tooltip2 = New System.Windows.Forms.ToolTip()
        Tooltip2.IsBalloon = False
        Tooltip2.InitialDelay = 1000
        Tooltip2.ReshowDelay = 100
        Tooltip2.AutoPopDelay = 3500
        Tooltip2.ShowAlways = True
        ' Only the first Ord_frm slots are wired; handlers find their slot again through the Tag
        ' set here.
        For i = 0 To Ord_frm - 1
            fm.IF_order_GrpBox(i).Text = ""
            '
            With fm.IF_order_cmb_size(i)
                .Tag = i
                .BeginUpdate()
                ' Items are added in size_list order, so a combo's SelectedIndex is both a
                ' size_list index and a Fil_Order index.
                For s = 0 To MJ_pram.size_list.Length - 1
                    fm.IF_order_cmb_size(i).Items.Add(MJ_pram.size_list(s).name)
                Next s
                .EndUpdate()
            End With
            AddHandler fm.IF_order_cmb_size(i).SelectionChangeCommitted, AddressOf cmb_size
            Tooltip2.SetToolTip(fm.IF_order_cmb_size(i), "注文サイズを変更できます")
            '
            fm.IF_order_btn(i).Tag = i
            AddHandler fm.IF_order_btn(i).MouseUp, AddressOf order_btn
            '
            fm.IF_order_last(i).Tag = i
            AddHandler fm.IF_order_last(i).MouseUp, AddressOf order_last
            Tooltip2.SetToolTip(fm.IF_order_last(i), "この駒の設定を最終駒までコピーします")
            '
            fm.IF_order_option(i).Tag = i
            fm.IF_order_option(i).Text = "補正"
            AddHandler fm.IF_order_option(i).MouseUp, AddressOf order_option
            Tooltip2.SetToolTip(fm.IF_order_option(i), "この駒に自動補正をかけます")
            '
            fm.IF_order_pictbox(i).Tag = i
            AddHandler fm.IF_order_pictbox(i).MouseUp, AddressOf PctBox_order_option
            '
            fm.IF_order_date(i).Tag = i
            fm.IF_order_date(i).BackColor = Check_OFF_Color
            AddHandler fm.IF_order_date(i).MouseUp, AddressOf order_date
            Tooltip2.SetToolTip(fm.IF_order_date(i), "この駒の日付入設定をします")
            '
            fm.IF_order_K(i).Tag = i
            AddHandler fm.IF_order_K(i).MouseUp, AddressOf order_K
            Tooltip2.SetToolTip(fm.IF_order_K(i), "明るさを調整します")
            '
            If Not fm.IF_order_Y Is Nothing Then
                fm.IF_order_Y(i).Tag = i
                AddHandler fm.IF_order_Y(i).MouseUp, AddressOf order_Y
                Tooltip2.SetToolTip(fm.IF_order_Y(i), "イエローの調整")
            End If

            If Not fm.IF_order_M Is Nothing Then
                fm.IF_order_M(i).Tag = i
                AddHandler fm.IF_order_M(i).MouseUp, AddressOf order_M
                Tooltip2.SetToolTip(fm.IF_order_M(i), "マゼンダの調整")
            End If

            If Not fm.IF_order_C Is Nothing Then
                fm.IF_order_C(i).Tag = i
                AddHandler fm.IF_order_C(i).MouseUp, AddressOf order_C
                Tooltip2.SetToolTip(fm.IF_order_C(i), "シアンの調整")
            End If
            If Not fm.IF_order_CT Is Nothing Then
                fm.IF_order_CT(i).Tag = i
                AddHandler fm.IF_order_CT(i).MouseUp, AddressOf order_CT
            End If
            If Not fm.IF_order_SH Is Nothing Then
                fm.IF_order_SH(i).Tag = i
                AddHandler fm.IF_order_SH(i).MouseUp, AddressOf order_SH
            End If
        Next i
        '
        Tooltip2.SetToolTip(fm.IF_btn_ord_RTN, "前ページに移動")
        Tooltip2.SetToolTip(fm.IF_btn_ord_TOP, "最初のページに移動")
        Tooltip2.SetToolTip(fm.IF_btn_ord_NXT, "次ページに移動")
        Tooltip2.SetToolTip(fm.IF_btn_ord_LST, "最終のページに移動")
        '
        Tooltip2.SetToolTip(fm.IF_rdo_L, "6駒表示")
        Tooltip2.SetToolTip(fm.IF_rdo_M, "10駒表示")
        Tooltip2.SetToolTip(fm.IF_rdo_S, "18駒表示")
        '
        Tooltip2.SetToolTip(fm.IF_chk_QR, "表示される画面の品質を切替えます")
        Tooltip2.SetToolTip(fm.IF_chk_date, "日付有効時、画面に日付を表示します")
        Tooltip2.SetToolTip(fm.IF_chk_cnt, "注文状況を画面に表示します")
        '
        Dim b As Integer
        Dim c As Integer
        fm.IF_lbl_pct_TTL.Text = Ttl_Image
        ' Page count is the quotient, plus one when there is a remainder; for example 23 images at
        ' 10 per page give 2 remainder 3, so 3 pages.
        b = System.Math.DivRem(MJ_pram.Sel_Img.Length, Ord_frm, c)
        If c = 0 Then
            fm.IF_lbl_page_TTL.Text = b.ToString
        Else
            fm.IF_lbl_page_TTL.Text = (b + 1).ToString
        End If

        ' Chice_SelNo was set to -1 at the top of this method, so this always leaves it at 0
        ' before paging.
        If Chice_SelNo = -1 Then Chice_SelNo = 0
        '
        PCT_ON_CUNT = True
        fm.IF_chk_cnt.BackColor = Check_ON_Color
        PCT_ON_DATE = False
        PCT_QR = False

        fm.IF_chk_date.Checked = PCT_ON_DATE
        fm.IF_chk_cnt.Checked = PCT_ON_CUNT
        fm.IF_chk_QR.Checked = False
        ' Lights the radio button matching the current layout; the other two keep their default
        ' colour.
        Select Case Ord_frm
            Case IF_ORDER_FRM.L
                fm.IF_rdo_L.BackColor = Check_ON_Color
                fm.IF_rdo_L.Checked = True
            Case IF_ORDER_FRM.M
                fm.IF_rdo_M.BackColor = Check_ON_Color
                fm.IF_rdo_M.Checked = True
            Case IF_ORDER_FRM.S
                fm.IF_rdo_S.BackColor = Check_ON_Color
                fm.IF_rdo_S.Checked = True
        End Select
        '
        ToolTip1 = New System.Windows.Forms.ToolTip()
        ToolTip1.IsBalloon = True
        ToolTip1.InitialDelay = 500
        ToolTip1.ReshowDelay = 100
        ToolTip1.AutoPopDelay = 5000
        ToolTip1.ShowAlways = True
        ToolTip1.ToolTipTitle = "この写真のファイル名"
        ' -1 means no page was kept, so the first page opens. A page set earlier, as when
        ' switching layout, is kept where the new layout has it, else its last page opens.
        If MJ_pram.Chice_NowPage = -1 Then
            ' With Chice_SelNo at 0, PageNo returns 1, so the first page opens.
            MJ_pram.Chice_NowPage = PageNo(Chice_SelNo)
        End If
        ' Compares against the page count just written to the label, so a kept page beyond the new
        ' layout's last page opens that last page.
        If MJ_pram.Chice_NowPage > CInt(fm.IF_lbl_page_TTL.Text) Then MJ_pram.Chice_NowPage = CInt(fm.IF_lbl_page_TTL.Text)
        Disply_On()
    End Sub
    '
    Public Function PageNo(ByRef selNo As Integer, Optional ByVal ather_From As Boolean = False, Optional ByVal _Frm As Integer = Order_Form) As Integer
        Dim y As Integer
        Dim amari As Integer
        y = Ord_frm
        If ather_From = True Then y = _Frm
        PageNo = System.Math.DivRem(selNo, y, amari) + 1
    End Function
    '
    Private Function SelImgNO(ByRef i As Integer) As Integer
        ' Converts a slot on the current page into an image index and stores it; for example page
        ' 3, slot 4, 10 slots gives 24.
        Chice_SelNo = ((MJ_pram.Chice_NowPage - 1) * Ord_frm) + i
        Return Chice_SelNo
    End Function
    '
    Private Function Cmb_Size_IDX(ByVal k) As Integer
        ' Reads the slot's combo into the shared size index; k is untyped, so any value
        ' convertible to an index works.
        Chic_Cmb_Size_Idx = Frm.IF_order_cmb_size(k).SelectedIndex
        Return Chic_Cmb_Size_Idx
    End Function
    '
    Private Sub Hensu_Set(ByVal i As Integer)
        ' Order matters: the image index and size index are set before any handler reads Sel_Img,
        ' then the touched slot's group box is shaded DarkGray and all others LightGray.
        SelImgNO(i)
        Cmb_Size_IDX(i)
        Chice_GPBOX_No = i
        ' Returns early when this slot is already highlighted, leaving the other boxes as they
        ' are.
        If Frm.IF_order_GrpBox(i).BackColor = Color.DarkGray Then Exit Sub
        For t = 0 To Ord_frm - 1
            If Frm.IF_order_GrpBox(t).BackColor <> Color.LightGray Then Frm.IF_order_GrpBox(t).BackColor = Color.LightGray
            If t = i Then Frm.IF_order_GrpBox(t).BackColor = Color.DarkGray
        Next t
    End Sub
    '
    Public Sub Disply_On()
        ' Updates the paging buttons first, then draws every slot of the current page.
        Hyouji_Btn(MJ_pram.Chice_NowPage)
        Hyouji(MJ_pram.Chice_NowPage)
    End Sub
    '
    Public Sub Hyouji_Btn(ByVal Pg As Integer)
        ' Back and first-page buttons appear from page 2 on.
        If Pg > 1 Then
            Frm.IF_btn_ord_RTN.Visible = True
            Frm.IF_btn_ord_TOP.Visible = True
        Else
            Frm.IF_btn_ord_RTN.Visible = False
            Frm.IF_btn_ord_TOP.Visible = False
        End If
        '
        If Pg * Ord_frm >= MJ_pram.Sel_Img.Length Then
            Frm.IF_btn_ord_NXT.Visible = False
            Frm.IF_btn_ord_LST.Visible = False
        Else
            Frm.IF_btn_ord_NXT.Visible = True
            Frm.IF_btn_ord_LST.Visible = True

        End If
    End Sub
    '
    Public Sub Hyouji(ByVal Pg As Integer)
        Dim first_gamen_imageNo As Integer  '１ページ目一駒目
        Dim gamen_imageNo As Integer        '表示画像
        Dim gamen_No As Integer             '画面上の番号０～

        Frm.IF_lbl_page_NOW.Text = Pg
        ' First image index on the page; page 3 with 10 slots starts at 20.
        first_gamen_imageNo = (Pg - 1) * Ord_frm
        gamen_imageNo = first_gamen_imageNo
        gamen_No = 0
        '選択１ページがすべて入る場合・・・
        If first_gamen_imageNo + Ord_frm <= MJ_pram.Sel_Img.Length - 1 Then
            Do
                '用換算＆DISPLY
                GamenOn(gamen_imageNo, gamen_No)
                gamen_imageNo = gamen_imageNo + 1
                gamen_No = gamen_No + 1
                If gamen_No = Ord_frm Then Exit Do
            Loop
            'ここまで
        Else
            ' 選択画像が選択残り駒数が１ページ駒数以下の場合
            '残り駒数までの駒数表示
            For i = first_gamen_imageNo To MJ_pram.Sel_Img.Length - 1
                GamenOn(gamen_imageNo, gamen_No)
                gamen_No = gamen_No + 1
                gamen_imageNo = gamen_imageNo + 1
            Next
            ' Unused slots have their bitmap disposed and their group box hidden; GamenOn makes a
            ' box visible again when it is reused.
            For i = gamen_No To Ord_frm - 1
                If Not Frm.IF_order_pictbox(i).Image Is Nothing Then
                    Frm.IF_order_pictbox(i).Image.Dispose()
                    Frm.IF_order_pictbox(i).Image = Nothing
                End If
                If Frm.IF_order_GrpBox(i).Visible Then
                    Frm.IF_order_GrpBox(i).Visible = False
                End If
            Next
        End If
        ' Lets the form repaint after the slots are redrawn.
        My.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Picks the auto size whose ratio is closest to image j's Hiritsu and returns its size_list
    ''' index; when last_set is False it also sets slot k's combo and the shared size index, while
    ''' order_last passes True to compute a size for off-page images without touching the screen.
    ''' </summary>
    Private Function GamenIn(ByRef j As Integer, ByRef k As Integer, Optional ByRef last_set As Boolean = False) As Integer  'img_No,gamen_No
        Dim IN_min_nom As Integer = 0
        Dim hiritsu_minus As Single
        Dim hiritsu_min As Single
        ' Starts from auto size 0, so at least one auto size entry is needed.
        hiritsu_min = System.Math.Abs(MJ_pram.Sel_Img(j).Hiritsu - auto_size_hiritsu(IN_min_nom))
        '各サイズとの比較
        If auto_size_hiritsu.Length > 1 Then
            For i = 1 To auto_size_hiritsu.Length - 1
                hiritsu_minus = System.Math.Abs(MJ_pram.Sel_Img(j).Hiritsu - auto_size_hiritsu(i))
                ' Strict comparison keeps the earlier size on ties; with ratios 1.5 and 1.33 and
                ' an image of 1.4, the distances are 0.1 and 0.07, so index 1 wins.
                If hiritsu_min > hiritsu_minus Then
                    hiritsu_min = hiritsu_minus
                    IN_min_nom = i
                End If
            Next i
            If last_set = False Then Frm.IF_order_cmb_size(k).SelectedIndex = MJ_pram.auto_size(IN_min_nom).size_listINDEX
        Else
            If last_set = False Then Frm.IF_order_cmb_size(k).SelectedIndex = MJ_pram.auto_size(IN_min_nom).size_listINDEX
        End If
        If last_set = False Then Chic_Cmb_Size_Idx = Frm.IF_order_cmb_size(k).SelectedIndex
        GamenIn = MJ_pram.auto_size(IN_min_nom).size_listINDEX
    End Function
    ''' <summary>
    ''' Fills one slot: shows its box, auto-selects the size (which replaces whatever the combo
    ''' held, on every page redraw), then syncs the count, the preview, the colour spinners and the
    ''' date check to image j.
    ''' </summary>
    Private Sub GamenOn(ByRef j As Integer, ByRef k As Integer) 'img_No,gamen_No
        Dim Cmb_Idx As Integer
        Dim Ord_cnt As Integer
        If Frm.IF_order_GrpBox(k).Visible = False Then Frm.IF_order_GrpBox(k).Visible = True
        Cmb_Idx = GamenIn(j, k)
        ' Relies on GamenIn, just above, having set Chic_Cmb_Size_Idx for this slot.
        Ord_cnt = MJ_pram.Sel_Img(j).Fil_Order(Chic_Cmb_Size_Idx).order_count
        Chenge_Order_btn(Ord_cnt, k, True)
        Chenge_Order_IMG(j, Ord_cnt, k, True)
        Chenge_color_btn(k, j)
        Chenge_Date_OnOff(MJ_pram.Sel_Img(j).Fil_Date, k, MJ_pram.Sel_Img(j).Fil_Order(Chic_Cmb_Size_Idx).dpof_date)
    End Sub
    '
    Public Sub Chenge_Order_IMG(ByVal selNo As Integer, ByVal val As Integer, ByVal No As Integer, ByVal Bool As Boolean)
        Dim g As Bitmap
        Dim tp As String
        Dim buBotton As Integer
        Dim g_W As Integer
        Dim g_Left As Integer
        Dim g_top As Integer
        Dim f As Graphics
        Dim pic As Image
        Dim pic_waku As Image
        Dim PctBox_Hiritsu_INPICT As Single
        Dim IMG_sagyou As Bitmap
        Dim Exif_tehmbnail As Image
        Dim txtfont As Font
        Dim MetrixNo As Integer
        Dim DATE_txt As String
        Dim TXT_SIZ As Size
        Dim txt_idou As Integer
        Dim TXT_Cnt As Boolean
        Dim txt_print As String
        '忘れず
        If Not Frm.IF_order_pictbox(No).Image Is Nothing Then
            Frm.IF_order_pictbox(No).Image.Dispose()
            Frm.IF_order_pictbox(No).Image = Nothing
        End If
        ' If setting the date label fails, the catch folds the date, padded to 12 characters, into
        ' the group box title instead.
        Try
            If MJ_pram.Sel_Img(selNo).Fil_Date = vbNullString Then MJ_pram.Sel_Img(selNo).Fil_Date = ""
            Frm.IF_order_lbl_date(No).Text = MJ_pram.Sel_Img(selNo).Fil_Date
            Frm.IF_order_GrpBox(No).Text = MJ_pram.Sel_Img(selNo).Fil_Name
        Catch ex As Exception
            Frm.IF_order_GrpBox(No).Text = MJ_pram.Sel_Img(selNo).Fil_Date.PadRight(12, " ") & MJ_pram.Sel_Img(selNo).Fil_Name
        End Try
        ' A non-empty kako_path switches the source to Kako_temp and its own ratio; otherwise the
        ' Exif thumbnail is used, or the high-quality thumbnail when PCT_QR is on.
        If MJ_pram.Sel_Img(selNo).Fil_Order(Chic_Cmb_Size_Idx).kako_path <> "" Then
            tp = MJ_pram.Sel_Img(selNo).Fil_Order(Chic_Cmb_Size_Idx).Kako_temp
            PctBox_Hiritsu_INPICT = MJ_pram.Sel_Img(selNo).Fil_Order(Chic_Cmb_Size_Idx).kako_hiritsu
        Else
            If PCT_QR = False Then
                tp = MJ_pram.Sel_Img(selNo).Exif_Thumb
            Else
                ' A high-quality thumbnail is built once from the original file, saved as HQ_ plus
                ' a five-digit index under soft_fld, and its path cached in HiQ_Thumb for later
                ' redraws, with Form3 shown as a progress message meanwhile.
                If MJ_pram.Sel_Img(selNo).HiQ_Thumb = "" Then
                    Form3.Label1.Text = (No + 1).ToString & " 駒目高品質切替中"
                    Form3.Show()
                    My.Application.DoEvents()
                    Exif_tehmbnail = HiSpeedExifThumb(MJ_pram.Sel_Img(selNo).Fil_Path, 0, 0, 0, "", True, 0)
                    tp = My.Settings.soft_fld & "\" & "HQ_" & Format(selNo, "00000") & ".jpg"
                    MJ_pram.QR = 80
                    IMG_sagyou = Exif_tehmbnail
                    TH_hozon(IMG_sagyou, tp)
                    Exif_tehmbnail = IMG_sagyou
                    Exif_tehmbnail.Dispose()
                    Exif_tehmbnail = Nothing
                    MJ_pram.Sel_Img(selNo).HiQ_Thumb = tp
                    tp = MJ_pram.Sel_Img(selNo).HiQ_Thumb
                    Form3.Close()
                Else
                    tp = MJ_pram.Sel_Img(selNo).HiQ_Thumb
                End If
            End If
            PctBox_Hiritsu_INPICT = MJ_pram.Sel_Img(selNo).Hiritsu
        End If
        pic = Image.FromFile(Path.GetFullPath(tp))
        ' TY is set from the loaded picture's shape: 0 when wider than tall, 1 otherwise, and it
        ' drives the layout below.
        If pic.Width > pic.Height Then
            MJ_pram.Sel_Img(selNo).TY = 0
        Else
            MJ_pram.Sel_Img(selNo).TY = 1
        End If
        '写真を横長に変更する場合-------------------------------------------------
        If MJ_pram.Sel_Img(selNo).TY = 0 Then
            If PctBox_Hiritsu <= PctBox_Hiritsu_INPICT Then
                buBotton = (PctBox_W / PctBox_Hiritsu_INPICT)
                g_W = PctBox_W
                g_Left = PctBox_LFT
                g_top = PctBox_TOP + (PctBox_H - buBotton) \ 2
            End If

            If PctBox_Hiritsu > PctBox_Hiritsu_INPICT Then
                buBotton = PctBox_H
                g_W = PctBox_H * PctBox_Hiritsu_INPICT
                g_Left = PctBox_LFT + (PctBox_W - g_W) \ 2
                g_top = PctBox_TOP
            End If
        End If
        ' Upright pictures always fill the height and divide by the ratio; a ratio of 1.5 in a 200
        ' x 150 frame gives width 100 and left offset 50.
        If MJ_pram.Sel_Img(selNo).TY = 1 Then
            buBotton = PctBox_H
            g_W = PctBox_H / PctBox_Hiritsu_INPICT
            g_Left = PctBox_LFT + (PctBox_W - g_W) \ 2
            g_top = PctBox_TOP
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Frm.IF_order_pictbox(No).Top = g_top
        Frm.IF_order_pictbox(No).Left = g_Left
        Frm.IF_order_pictbox(No).Width = g_W
        Frm.IF_order_pictbox(No).Height = buBotton
        '縮小
        g = New Bitmap(g_W, buBotton)
        f = Graphics.FromImage(g)
        f.DrawImage(pic, 0, 0, g.Width, g.Height)
        If MJ_pram.Sel_Img(selNo).auto = True Then
            Frm.IF_order_option(No).BackColor = Color.Orange
        Else
            Frm.IF_order_option(No).BackColor = Color.Gray
        End If

        ' Colour processing runs only when auto is on or any of the four values is non-zero; the
        ' values are passed negated.
        If MJ_pram.Sel_Img(selNo).auto = True OrElse MJ_pram.Sel_Img(selNo).Y <> 0 OrElse MJ_pram.Sel_Img(selNo).M <> 0 OrElse MJ_pram.Sel_Img(selNo).C <> 0 OrElse MJ_pram.Sel_Img(selNo).K <> 0 Then
            MJ_Color_chenge(g, -MJ_pram.Sel_Img(selNo).C, -MJ_pram.Sel_Img(selNo).M, -MJ_pram.Sel_Img(selNo).Y, -MJ_pram.Sel_Img(selNo).K, MJ_pram.Sel_Img(selNo).auto, MJ_pram.Sel_Img(selNo).autoUnder, MJ_pram.Sel_Img(selNo).autoOver)
        End If
        ' Overlays a red frame, two pixels wide, built by TH_FncWakuB from the image ratio and the
        ' selected size's ratio.
        pic_waku = TH_FncWakuB(g, PctBox_Hiritsu_INPICT, MJ_pram.size_list(Chic_Cmb_Size_Idx).Hiritsu, Color.Red, 2, 0)
        f.DrawImage(pic_waku, 0, 0, g.Width, g.Height)
        If Not Frm.IF_order_lbl_gaso Is Nothing Then
            Try
                ' The mark compares the smaller of the image's H and W with the smaller print
                ' dimension of the chosen size; the value passed as printDpi to Str_Gaso rises
                ' with print size: 270 below 90, 280 below 120, 290 below 203, else 300.
                Dim PrintDpi As Integer = Math.Min(MJ_pram.Sel_Img(selNo).H, MJ_pram.Sel_Img(selNo).W)
                Dim PrintMin As Single = Math.Min(MJ_pram.size_list(Chic_Cmb_Size_Idx).H, MJ_pram.size_list(Chic_Cmb_Size_Idx).W)
                Select Case PrintMin
                    Case Is < 90
                        Frm.IF_order_lbl_gaso(No).Text = Str_Gaso(PrintMin, PrintDpi, 270)
                    Case Is < 120
                        Frm.IF_order_lbl_gaso(No).Text = Str_Gaso(PrintMin, PrintDpi, 280)
                    Case Is < 203
                        Frm.IF_order_lbl_gaso(No).Text = Str_Gaso(PrintMin, PrintDpi, 290)
                    Case Else
                        Frm.IF_order_lbl_gaso(No).Text = Str_Gaso(PrintMin, PrintDpi, 300)
                End Select
                ' Must follow Str_Gaso, which sets Gaso_Lebel; any failure here leaves the label
                ' unchanged.
                Tooltip2.SetToolTip(Frm.IF_order_lbl_gaso(No), Gaso_Lebel)
            Catch ex As Exception
            End Try
        End If
        ' The date is drawn only when the global date display is on and this size's order has
        ' dpof_date set.
        If PCT_ON_DATE = True AndAlso MJ_pram.Sel_Img(selNo).Fil_Order(Chic_Cmb_Size_Idx).dpof_date = True Then
            '文字列を表示する
            txtfont = New Font("MS UI Gothic", 10, FontStyle.Bold)
            Try
                DATE_txt = MJ_pram.Sel_Img(selNo).Fil_Date
                TXT_SIZ = TextRenderer.MeasureText(f, DATE_txt, txtfont)
                ' Places the text Order_Form pixels in from the bottom-right; with a 200-pixel
                ' preview and 80-pixel text, x = 200 - 80 - 10 = 110.
                txt_idou = (g_W - TXT_SIZ.Width) - Order_Form
                MetrixNo = (buBotton - TXT_SIZ.Height) - Order_Form
                f.DrawString(MJ_pram.Sel_Img(selNo).Fil_Date, txtfont, Brushes.Blue, txt_idou, MetrixNo)
                txtfont.Dispose()
            Finally
                If Not txtfont Is Nothing Then
                    CType(txtfont, IDisposable).Dispose()
                End If
            End Try
        End If
        '
        TXT_Cnt = False
        ' Builds one line per size with a positive count: the size name padded to five characters
        ' with ideographic spaces, the count as three digits (3 becomes 003) and " D付" when date
        ' printing is set.
        If PCT_ON_CUNT = True Then
            txt_print = ""
            For c = 0 To MJ_pram.size_list.Length - 1
                If MJ_pram.Sel_Img(selNo).Fil_Order(c).order_count > 0 Then
                    If txt_print <> "" Then txt_print = txt_print & Chr(13) & Chr(10)
                    txt_print = txt_print & MJ_pram.size_list(c).name.PadRight(5, ChrW(12288)) & Format(MJ_pram.Sel_Img(selNo).Fil_Order(c).order_count, "000 ") & "枚"
                    If MJ_pram.Sel_Img(selNo).Fil_Order(c).dpof_date = True Then
                        txt_print = txt_print & " D付"
                        TXT_Cnt = True
                    End If
                End If
            Next c
            If txt_print <> "" Then
                txtfont = New Font("MS UI Gothic", 9, FontStyle.Regular)
                Try
                    TXT_SIZ = TextRenderer.MeasureText(f, txt_print, txtfont)
                    txt_idou = TXT_SIZ.Width   'txtwidth
                    MetrixNo = TXT_SIZ.Height
                    ' A white fill at alpha 180 sits behind the count text at the top-left so it
                    ' stays readable over the photo.
                    Dim b As New SolidBrush(Color.FromArgb(180, Color.White))
                    f.FillRectangle(b, 0, 0, TXT_SIZ.Width, TXT_SIZ.Height)
                    b.Dispose()
                    f.DrawString(txt_print, txtfont, Brushes.Black, 0, 0)
                    txtfont.Dispose()
                Finally
                    If Not txtfont Is Nothing Then
                        CType(txtfont, IDisposable).Dispose()
                    End If
                End Try

            End If
        End If
        ' The source image, graphics and frame overlay are released; g itself becomes the box's
        ' image and is disposed on the next redraw or when the slot is cleared.
        f.Dispose()
        f = Nothing
        pic.Dispose()
        pic = Nothing
        pic_waku.Dispose()
        pic_waku = Nothing
        Frm.IF_order_pictbox(No).Image = g
        ' The tooltip shows the file name plus whether any listed order has date printing.
        txt_print = MJ_pram.Sel_Img(selNo).Fil_Name
        If TXT_Cnt = True Then
            txt_print = txt_print & Chr(13) & Chr(10) & "日付入あり"
        Else
            txt_print = txt_print & Chr(13) & Chr(10) & "日付入なし"
        End If
        ToolTip1.SetToolTip(Frm.IF_order_pictbox(No), txt_print)

    End Sub
    '
    Private Sub Chenge_Order_btn(ByVal Val As Integer, ByVal No As Integer, ByVal INPUT_Val As Boolean)
        ' Writes the count spinner only when INPUT_Val is True.
        If INPUT_Val = False Then Exit Sub
        Frm.IF_order_btn(No).Value = Val
    End Sub
    '
    Private Sub Chenge_color_btn(ByVal No As Integer, Optional ByVal SelNo As Integer = -1)
        ' Pushes an image's colour values into slot No's spinners, defaulting to Chice_SelNo; the
        ' 18-slot layout syncs only K.
        If SelNo = -1 Then SelNo = Chice_SelNo
        Frm.IF_order_K(No).Value = MJ_pram.Sel_Img(SelNo).K
        If Ord_frm = 18 Then Exit Sub
        Frm.IF_order_Y(No).Value = MJ_pram.Sel_Img(SelNo).Y
        Frm.IF_order_M(No).Value = MJ_pram.Sel_Img(SelNo).M
        Frm.IF_order_C(No).Value = MJ_pram.Sel_Img(SelNo).C
    End Sub
    '
    Private Sub autoPrint_btn(ByVal No As Integer, Optional ByVal SelNo As Integer = -1)
        ' Toggles the auto flag on SelNo, then redraws slot No using Chice_SelNo, which is the
        ' same image when the default is used.
        If SelNo = -1 Then SelNo = Chice_SelNo
        If MJ_pram.Sel_Img(SelNo).auto = True Then
            MJ_pram.Sel_Img(SelNo).auto = False
        Else
            MJ_pram.Sel_Img(SelNo).auto = True
        End If
        Chenge_Order_IMG(Chice_SelNo, Nothing, No, True)
    End Sub
    '
    Private Function Chenge_Date_OnOff(ByVal Val As String, ByVal No As Integer, ByVal INPUT_Val As Boolean) As Boolean
        ' Returns True, with the slot's date box checked and orange, only when date printing is
        ' requested and the image has a date string; otherwise the box is unchecked and grey and
        ' False is returned, so order_date cannot store a date order for an undated image.
        Dim a As Integer
        '日付が付かない
        If (INPUT_Val = False OrElse Val = "") Then
            a = 1
        Else
            a = 0
        End If
        '
        Select Case a
            Case 1
                Frm.IF_order_date(No).Checked = False
                Frm.IF_order_date(No).BackColor = Check_OFF_Color
                Chenge_Date_OnOff = False
            Case 0
                If (INPUT_Val = False OrElse Val = "") Then
                    a = 0
                Else : a = 1
                End If
                Select Case a
                    Case 1
                        Frm.IF_order_date(No).Checked = True
                        Frm.IF_order_date(No).BackColor = Check_ON_Color
                        Chenge_Date_OnOff = True
                    Case 0
                        Exit Function  ''前状況と同じ
                End Select
        End Select
    End Function

    ''' <summary>
    ''' Moves back one page and points Chice_SelNo at its first image; from page 3 with 10 slots
    ''' this gives index 10 on page 2.
    ''' </summary>
    Private Sub btn_ord_RTN(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' 前ページに画面切替
        If MJ_pram.Chice_NowPage = 1 Then Exit Sub
        Chice_SelNo = Ord_frm * (MJ_pram.Chice_NowPage - 2)
        MJ_pram.Chice_NowPage = MJ_pram.Chice_NowPage - 1
        Disply_On()
    End Sub

    Private Sub btn_ord_TOP(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' 一ページに画面切替
        Chice_SelNo = 0
        MJ_pram.Chice_NowPage = 1
        Disply_On()
    End Sub

    ''' <summary>
    ''' Has no upper bound check; Hyouji_Btn hides this button on the last page.
    ''' </summary>
    Private Sub btn_ord_NXT(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' 次ページに画面切替
        Chice_SelNo = (Ord_frm * MJ_pram.Chice_NowPage)
        MJ_pram.Chice_NowPage = MJ_pram.Chice_NowPage + 1
        Disply_On()
    End Sub

    Private Sub btn_ord_LST(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' 最終ページに画面切替
        Chice_SelNo = (CInt(Frm.IF_lbl_page_TTL.Text) - 1) * Ord_frm
        MJ_pram.Chice_NowPage = CInt(Frm.IF_lbl_page_TTL.Text)
        Disply_On()
    End Sub

    Private Sub btn_ord_OK(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' ok画面表示（発注確認画面）
        p_101.ShowDialog()
    End Sub
    '
    Private Sub btn_ord_stop(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Asks for confirmation; only Yes closes the form, calls OWARI and closes start.
        Dim x As DialogResult
        ' 印刷中止
        x = MessageBox.Show("注文中止ボタンが押されました。注文を中止しますか？" & vbCrLf & vbCrLf & "【はい】を押すとソフトを終了します", _
   "中止の確認", _
   MessageBoxButtons.YesNo, _
   MessageBoxIcon.Question)
        If x = vbNo Then
            Exit Sub
        End If
        If x = vbYes Then
            Frm.Frm_Close()
            OWARI("", 0)
            start.Close()
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, copies every image into a Temp folder under soft_fld with a Form2
    ''' progress bar, then closes this screen and opens p_001 when shop_cose is above 1, else p_051.
    ''' </summary>
    Private Sub btn_ord_cnt(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tempfilename As String
        Dim tp As String
        '一括選択画面で追加
        Dim x As DialogResult
        ' 追加選択
        x = MessageBox.Show("画像の追加を行いますか？", "追加の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If x = vbNo Then
            Exit Sub
        End If
        tempfilename = My.Settings.soft_fld & "\Temp"
        If My.Computer.FileSystem.DirectoryExists(tempfilename) = False Then My.Computer.FileSystem.CreateDirectory(tempfilename)
        Form2.TopMost = True
        Form2.ProgressBar1.Minimum = 0
        Form2.ProgressBar1.Maximum = MJ_pram.Sel_Img.Length
        Form2.ProgressBar1.Value = 0
        Form2.Text = "ファイル整理中"
        Form2.Show()
        My.Application.DoEvents()

        tp = ""
        For v = 0 To MJ_pram.Sel_Img.Length - 1
            ' The five-digit index prefix keeps images with the same file name from colliding.
            tempfilename = My.Settings.soft_fld & "\Temp" & "\" & Format(v, "00000") & "_" & MJ_pram.Sel_Img(v).Fil_Name
            ' An existing copy is neither copied nor re-pointed; otherwise Fil_Path is moved to
            ' the new copy.
            If Not My.Computer.FileSystem.FileExists(tempfilename) Then
                My.Computer.FileSystem.CopyFile(MJ_pram.Sel_Img(v).Fil_Path, tempfilename)
                MJ_pram.Sel_Img(v).Fil_Path = tempfilename
            End If
            Form2.ProgressBar1.Value = v + 1
            My.Application.DoEvents()
        Next v
        Form2.TopMost = False
        Form2.Close()
        My.Application.DoEvents()
        If MJ_pram.Dragfilelist.Count > 0 Then MJ_pram.Dragfilelist.Clear()
        FrmClose()
        If MJ_pram.shop_cose > 1 Then
            p_001.Show()
        Else
            p_051.Show()
        End If
    End Sub

    ''' <summary>
    ''' Switches between Exif and high-quality thumbnails and redraws the whole page, which also
    ''' resets each combo to its auto-picked size.
    ''' </summary>
    Private Sub chk_QR(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim chk As System.Windows.Forms.CheckBox = sender
        '高画質の利用を入選択するON／OFF
        PCT_QR = chk.Checked
        If PCT_QR = True Then chk.BackColor = Check_ON_Color Else chk.BackColor = Check_OFF_Color
        Hyouji(MJ_pram.Chice_NowPage)
    End Sub

    Private Sub cmb_sort(ByVal sender As Object, ByVal e As System.EventArgs)
        '描画順序変更
    End Sub

    ''' <summary>
    ''' Fades the form out in 11 steps from opacity 1.0 to 0 with a 50 ms pause each, on the calling
    ''' thread, then disposes every slot bitmap before closing.
    ''' </summary>
    Private Sub kieru_frm(ByVal fm As IF_Frm)
        '画面消去
        For p = Order_Form To 0 Step -1
            Frm.Frm_Opacity = 0.1 * p
            System.Threading.Thread.Sleep(50)
        Next p
        For i = 0 To Ord_frm - 1
            If Not Frm.IF_order_pictbox(i).Image Is Nothing Then
                Frm.IF_order_pictbox(i).Image.Dispose()
                Frm.IF_order_pictbox(i).Image = Nothing
            End If
        Next
        FrmClose()
    End Sub
    '
    Public Sub FrmClose()
        Frm.Frm_TopMost = False
        Frm.Frm_Close()
    End Sub

    ''' <summary>
    ''' Opens the layout form for the current display type and, on normal displays, for the current
    ''' slot count.
    ''' </summary>
    Public Sub FrmON()
        If MJ_pram.prm_display = IF_display.widePc Then
            p_084.Show()
        Else
            If Ord_frm = IF_ORDER_FRM.L Then
                P_081.Show()
            End If
            If Ord_frm = IF_ORDER_FRM.M Then
                P_082.Show()
            End If
            If Ord_frm = IF_ORDER_FRM.S Then
                P_083.Show()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Does nothing when this layout is already active; otherwise fades out and closes this form
    ''' and shows the 6-slot form, leaving Ord_frm untouched here while the page kept in
    ''' MJ_pram.Chice_NowPage carries over.
    ''' </summary>
    Private Sub rdo_L(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim chk As System.Windows.Forms.RadioButton = sender
        ' LサイズからM,Sサイズに切り換える
        If Ord_frm = IF_ORDER_FRM.L Then Exit Sub '無処理
        chk.BackColor = Check_OFF_Color
        kieru_frm(Frm)
        P_081.Show()
    End Sub

    ''' <summary>
    ''' Same as rdo_L, opening the 10-slot form.
    ''' </summary>
    Private Sub rdo_M(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim chk As System.Windows.Forms.RadioButton = sender
        ' MサイズからL,Sサイズに切り換える
        If Ord_frm = IF_ORDER_FRM.M Then Exit Sub '無処理
        chk.BackColor = Check_OFF_Color
        kieru_frm(Frm)
        P_082.Show()
    End Sub

    ''' <summary>
    ''' Same as rdo_L, opening the 18-slot form.
    ''' </summary>
    Private Sub rdo_S(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim chk As System.Windows.Forms.RadioButton = sender
        ' SサイズからL,Mサイズに切り換える
        If Ord_frm = IF_ORDER_FRM.S Then Exit Sub '無処理
        chk.BackColor = Check_OFF_Color
        kieru_frm(Frm)
        P_083.Show()
    End Sub
    '
    Private Sub chk_cnt(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim chk As System.Windows.Forms.CheckBox = sender
        ' カウントＯｎ／Ｏｆｆ
        PCT_ON_CUNT = chk.Checked
        If PCT_ON_CUNT = True Then chk.BackColor = Check_ON_Color Else chk.BackColor = Check_OFF_Color
        Hyouji(MJ_pram.Chice_NowPage)
    End Sub

    ''' <summary>
    ''' Turns date drawing on or off for every slot and redraws the page; slots whose order has no
    ''' date flag still draw none.
    ''' </summary>
    Private Sub chk_date(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim chk As System.Windows.Forms.CheckBox = sender
        '日付全体ON/OFF、ダメな場所は反応せず
        PCT_ON_DATE = chk.Checked
        If PCT_ON_DATE = True Then chk.BackColor = Check_ON_Color Else chk.BackColor = Check_OFF_Color
        Hyouji(MJ_pram.Chice_NowPage)
    End Sub
    '
    Private Sub cmb_size(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Option Strict Off lets Tag.ToString be passed where an Integer slot is expected. After
        ' the combo changes, the slot's count spinner and date box are synced to that size's order
        ' before the preview is redrawn.
        Dim a As Boolean
        Dim chk As System.Windows.Forms.ComboBox = sender
        Hensu_Set(chk.Tag.ToString)
        Frm.IF_order_btn(chk.Tag.ToString).Value = MJ_pram.Sel_Img(Chice_SelNo).Fil_Order(Chic_Cmb_Size_Idx).order_count
        a = MJ_pram.Sel_Img(Chice_SelNo).Fil_Order(Chic_Cmb_Size_Idx).dpof_date
        Frm.IF_order_date(chk.Tag.ToString).Checked = a
        If a = True Then Frm.IF_order_date(chk.Tag.ToString).BackColor = Check_ON_Color Else Frm.IF_order_date(chk.Tag.ToString).BackColor = Check_OFF_Color
        Chenge_Order_IMG(Chice_SelNo, Nothing, chk.Tag.ToString, True)
    End Sub
    '
    Private Sub order_btn(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Stores the spinner value as the count for the slot's selected size; the preview is
        ' redrawn only while the count overlay is on.
        Dim btn As System.Windows.Forms.NumericUpDown = sender
        Hensu_Set(btn.Tag.ToString)
        MJ_pram.Sel_Img(Chice_SelNo).Fil_Order(Chic_Cmb_Size_Idx).order_count = btn.Value
        If PCT_ON_CUNT = False Then
        Else
            Chenge_Order_IMG(Chice_SelNo, Nothing, btn.Tag, True)
        End If
    End Sub
    '   
    Private Sub order_last(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        '駒設定の最終ページまで拡張コピー
        Dim btn As System.Windows.Forms.Button = sender
        ' selImgNo starts at the clicked slot and rises by one per copied image, so while it stays
        ' below Ord_frm the target is still on this page and its own combo's size is used. With 10
        ' slots and slot 7 clicked, images in slots 8 and 9 use their combos and later ones use
        ' GamenIn's auto size.
        Dim selImgNo As Integer
        Dim Date_chk As Boolean
        Dim Size_ord As Integer
        '番号特定
        selImgNo = CInt(btn.Tag.ToString)
        Hensu_Set(selImgNo)
        '最終処理対象設定
        p_070_info.ShowDialog(Frm)
        ' The dialog fills MJ_pram.Last_Setting; when setFrm is False nothing is copied.
        If MJ_pram.Last_Setting.setFrm = False Then Exit Sub
        Date_chk = MJ_pram.Sel_Img(Chice_SelNo).Fil_Order(Chic_Cmb_Size_Idx).dpof_date
        Size_ord = MJ_pram.Sel_Img(Chice_SelNo).Fil_Order(Chic_Cmb_Size_Idx).order_count
        Dim addImg As Integer
        Dim IN_ord As Integer
        '
        For i = Chice_SelNo To MJ_pram.Sel_Img.Length - 1
            selImgNo = selImgNo + 1
            IN_ord = i + 1
            If IN_ord = MJ_pram.Sel_Img.Length Then Exit For
            If MJ_pram.Last_Setting.color = True Then
                MJ_pram.Sel_Img(IN_ord).M = MJ_pram.Sel_Img(Chice_SelNo).M
                MJ_pram.Sel_Img(IN_ord).Y = MJ_pram.Sel_Img(Chice_SelNo).Y
                MJ_pram.Sel_Img(IN_ord).C = MJ_pram.Sel_Img(Chice_SelNo).C
                MJ_pram.Sel_Img(IN_ord).K = MJ_pram.Sel_Img(Chice_SelNo).K
                MJ_pram.Sel_Img(IN_ord).auto = MJ_pram.Sel_Img(Chice_SelNo).auto
                MJ_pram.Sel_Img(IN_ord).autoOver = MJ_pram.Sel_Img(Chice_SelNo).autoOver
                MJ_pram.Sel_Img(IN_ord).autoUnder = MJ_pram.Sel_Img(Chice_SelNo).autoUnder
            End If
            If MJ_pram.Last_Setting.print = True Then
                ' printSize False copies the count into the same size index as the source; True
                ' lets each target use its own or its auto-picked size.
                If MJ_pram.Last_Setting.printSize = False Then
                    MJ_pram.Sel_Img(IN_ord).Fil_Order(Chic_Cmb_Size_Idx).order_count = Size_ord
                End If
                If MJ_pram.Last_Setting.printSize = True Then
                    If selImgNo < Ord_frm Then
                        MJ_pram.Sel_Img(IN_ord).Fil_Order(Frm.IF_order_cmb_size(selImgNo).SelectedIndex).order_count = Size_ord
                    Else
                        If auto_size_hiritsu.Length > 1 Then
                            addImg = GamenIn(IN_ord, 0, True)
                            MJ_pram.Sel_Img(IN_ord).Fil_Order(addImg).order_count = Size_ord
                        Else
                            MJ_pram.Sel_Img(IN_ord).Fil_Order(Chic_Cmb_Size_Idx).order_count = Size_ord
                        End If
                    End If
                End If
            End If
            If MJ_pram.Last_Setting.ondate = True Then
                If selImgNo < Ord_frm Then
                    MJ_pram.Sel_Img(IN_ord).Fil_Order(Frm.IF_order_cmb_size(selImgNo).SelectedIndex).dpof_date = Date_chk
                Else
                    If auto_size_hiritsu.Length > 1 Then
                        addImg = GamenIn(IN_ord, 0, True)
                        MJ_pram.Sel_Img(IN_ord).Fil_Order(addImg).dpof_date = Date_chk
                    Else
                        MJ_pram.Sel_Img(IN_ord).Fil_Order(Chic_Cmb_Size_Idx).dpof_date = Date_chk
                    End If
                End If
            End If
        Next i
        ' Redraws the page so copied values on visible slots appear.
        Disply_On()
    End Sub

    ''' <summary>
    ''' Flips the stored date flag for the slot's size, lets Chenge_Date_OnOff veto it for undated
    ''' images, stores the result and redraws.
    ''' </summary>
    Private Sub order_date(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim chk As System.Windows.Forms.CheckBox = sender
        Dim a As Boolean
        Hensu_Set(chk.Tag.ToString)
        a = MJ_pram.Sel_Img(Chice_SelNo).Fil_Order(Chic_Cmb_Size_Idx).dpof_date
        If a = False Then a = True Else a = False
        a = Chenge_Date_OnOff(MJ_pram.Sel_Img(Chice_SelNo).Fil_Date, chk.Tag.ToString, a)
        MJ_pram.Sel_Img(Chice_SelNo).Fil_Order(Chic_Cmb_Size_Idx).dpof_date = a
        Chenge_Order_IMG(Chice_SelNo, Nothing, chk.Tag, True)
    End Sub
    '
    Private Sub order_option(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Selects the slot, then toggles its auto setting and redraws.
        Dim chk As System.Windows.Forms.Button = sender
        Hensu_Set(chk.Tag.ToString)
        autoPrint_btn(chk.Tag.ToString)
    End Sub
    '
    Private Sub PctBox_order_option(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Opens the editing dialog for the selected image, choosing the form by display type, then
        ' syncs the slot's colour spinners and count with whatever the dialog left in Sel_Img.
        Dim chk As System.Windows.Forms.PictureBox = sender
        ' イメージコンバーフォームに切り替え
        Hensu_Set(chk.Tag.ToString)
        If MJ_pram.prm_display = IF_display.nomalPc Then
            P_090.ShowDialog()
        Else
            p_091.ShowDialog()
        End If
        Chenge_color_btn(chk.Tag.ToString)
        Chenge_Order_btn(MJ_pram.Sel_Img(Chice_SelNo).Fil_Order(Chic_Cmb_Size_Idx).order_count, chk.Tag.ToString, True)
    End Sub
    '
    Private Sub order_K(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Stores the spinner value in the image's K field and redraws the slot; order_Y, order_M
        ' and order_C do the same for Y, M and C.
        Dim chk As System.Windows.Forms.NumericUpDown = Sender
        Hensu_Set(chk.Tag.ToString)
        MJ_pram.Sel_Img(Chice_SelNo).K = chk.Value
        Chenge_Order_IMG(Chice_SelNo, Nothing, chk.Tag, True)
    End Sub
    '
    Private Sub order_Y(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim chk As System.Windows.Forms.NumericUpDown = Sender
        Hensu_Set(chk.Tag.ToString)
        MJ_pram.Sel_Img(Chice_SelNo).Y = chk.Value
        Chenge_Order_IMG(Chice_SelNo, Nothing, chk.Tag, True)
    End Sub
    '
    Private Sub order_M(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim chk As System.Windows.Forms.NumericUpDown = Sender
        Hensu_Set(chk.Tag.ToString)
        MJ_pram.Sel_Img(Chice_SelNo).M = chk.Value
        Chenge_Order_IMG(Chice_SelNo, Nothing, chk.Tag, True)
    End Sub
    '
    Private Sub order_C(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim chk As System.Windows.Forms.NumericUpDown = Sender
        Hensu_Set(chk.Tag.ToString)
        MJ_pram.Sel_Img(Chice_SelNo).C = chk.Value
        Chenge_Order_IMG(Chice_SelNo, Nothing, chk.Tag, True)
    End Sub
    ' CTはchenge update　調整用　SHはShfting調整用
    Private Sub order_CT(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Only selects the slot and highlights its group box; no image value changes.
        Dim chk As System.Windows.Forms.NumericUpDown = Sender
        Hensu_Set(chk.Tag.ToString)
    End Sub
    '
    Private Sub order_SH(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim chk As System.Windows.Forms.NumericUpDown = Sender
        Hensu_Set(chk.Tag.ToString)
    End Sub
    '
    Private Function Str_Gaso(ByVal PrintMin As Single, ByVal PictMin As Integer, ByVal printDpi As Integer) As String
        ' Works out the pixels needed along the short side as PrintMin / 25.4 * printDpi and
        ' grades PictMin against fractions of it, setting Gaso_Lebel to match. For example
        ' PrintMin 89 at 270 gives about 946; thresholds are 0.88 (833), 0.77 (728) and 0.5 (473),
        ' so PictMin 800 yields ○.
        Dim GasoVelu As Single
        Dim tmp As String = ""
        GasoVelu = (PrintMin / 25.4) * printDpi
        If PictMin > GasoVelu * 0.88 Then
            tmp = "◎"
            Gaso_Lebel = "画素数＝プリントに最適な画素数です"
        ElseIf PictMin > GasoVelu * 0.77 Then
            tmp = "○"
            Gaso_Lebel = "画素数＝おおむね良好にプリント可能です"
        ElseIf PictMin > GasoVelu * 0.5 Then
            tmp = "▲"
            Gaso_Lebel = "画素数＝やや不足気味ですがプリント可能です"
        Else
            tmp = "×"
            Gaso_Lebel = "画素数＝プリント可能ですがあまり期待できません"
        End If
        Return tmp
    End Function
    '
End Module
