Imports System.Drawing
Imports System.Drawing.Imaging

Module MJ_pram
    '-----------各ボックスのサイズ情報----
    Public Const ListImgW As Int32 = 45
    Public Const ListImgH As Int32 = 30

    ''Ver情報
    Public Const softVer As String = "Ver.4.02"
    ''' <summary>
    ''' The sqliteVer, csvVerOrderer and csvVerCust tags are Const strings, so their text is
    ''' compiled into every expression that uses them; changing one changes that fixed text
    ''' everywhere at once.
    ''' </summary>
    Public Const sqliteVer As String = "add401"
    Public Const csvVerOrderer As String = "csv401Orderer"
    Public Const csvVerCust As String = "csv401Customar"


    '-----各種初期値設定-----
    Public Const set_exif_print As Int32 = 2 '' 1=EXIFプリント　2=通常プリント  3=プリントしない 4=ファイル名のみ
    '---------------------------
    '---------------------------
    Public Const shopno As Int32 = 17
    ''------店舗コード
    Public shop_cose As Int32

    ''' <summary>
    ''' main_url and postURL are Const, but sub_url and httpUpLoadURL have no initializer, so they
    ''' hold Nothing until something assigns them at run time.
    ''' </summary>
    Public Const main_url As String = "http://order-service.example/onlin/user/user_start.php"
    Public sub_url As String
    Public httpUpLoadURL As String

    ''独自のアドレス------------------
    Public Const postURL As String = "http://order-service.example/postno/postno/postinfo.php"
    ''' <summary>
    ''' Unlike the Const addresses above, DownLoad_URL is a plain variable with a starting value, so
    ''' it can be reassigned at run time.
    ''' </summary>
    Public DownLoad_URL As String = "http://order-service.example/crieitupload/"

    '---------------------------
    'ftp用の設定（３種）
    Public ftp_url As String
    Public ftp_user As String
    Public ftp_pass As String
    Public subftp_url As String
    Public subftp_user As String
    Public subftp_pass As String

    '-----ユーザー登録---
    Public acces_no As Int32
    Public QR As Int32
    ''' <summary>
    ''' ffs is declared without bounds, so it is Nothing until a ReDim or an assignment gives it an
    ''' array.
    ''' </summary>
    Public ffs() As String
    '----エラーコードハッシュテーブル---
    Public Err_ht As Hashtable
    Public prm_Data_soshin As Int32
    Public Exif_Print As Int32
    '----色補正---------
    Public COLOR_KEY As STC_COLOR_KEY
    Public Const set_color_Y As Single = 4.5F
    Public Const set_color_M As Single = 4.5F
    Public Const set_color_C As Single = 4.5F
    Public Const set_color_K As Single = 8.0F
    Public Const set_color_CN As Single = 8.0F
    Public Const set_color_SH As Single = 8.0F
    '----時間---------
    Public dt As DateTime = DateTime.Now
    '-----------ダウンリード-----
    Public DownLoadFile As String

    '------クレード情報ダウンロード完了------------
    Public Input_DownLoadFile_path As String '----code.datのpath
    ''' <summary>
    ''' DownloadFileCompleted starts as False, the Boolean default, until code sets it.
    ''' </summary>
    Public DownloadFileCompleted As Boolean

    '-----------ドラッグファイル情報----
    Public Dragfilelist As New ArrayList
    '-------ファイルのサイズから自動判定してプリント------
    Public autoPrint As Boolean = False
    '------印刷マージン----
    Public Print_Margin As Single = 1.02

    '---モニタープロフィール選択変数
    Public prm_display As Int32 = 0

    '------ソフトフルパス-----
    Public temp_order_fld As String = ""
    ''' <summary>
    ''' The temp_*_fld paths start as empty strings rather than Nothing, so string operations on
    ''' them work before they are filled in.
    ''' </summary>
    Public temp_system_fld As String = ""
    Public temp_soft_fld As String = ""
    '---テンポラリーフォルダー-----
    Public temp_setting_fld As String = ""
    ''' <summary>
    ''' The folder constants are built from cnst_system_fld by concatenation, so changing that root
    ''' moves all of them; for example, cnst_soft_fld becomes "c:\print_order_system\system_soft".
    ''' </summary>
    Public Const cnst_system_fld As String = "c:\print_order_system"
    Public Const cnst_soft_fld As String = cnst_system_fld & "\system_soft"
    Public Const cnst_order_fld As String = cnst_system_fld & "\order"
    Public Const school_fld As String = cnst_system_fld & "\school"
    Public Const cnst_setting_fld As String = cnst_system_fld & "\setting"
    ''' <summary>
    ''' The &amp; operator turns the Int32 shopno into text, so this evaluates to
    ''' "c:\print_order_system\setting\17_", which is a name prefix rather than a complete folder.
    ''' It is a variable set once when the module is first used, so it can be reassigned later.
    ''' </summary>
    Public setting_fld_root As String = cnst_setting_fld & "\" & shopno & "_"

    ''----構造体--最大サイズ------
    Public Structure stc_size
        Implements IComparable
        Dim id As Int32                 'サイズ番号
        Dim name As String              'サイズ名
        Dim W As Single               'サイズ横
        Dim H As Single                'サイズ縦
        Dim Price As Single             '基準単位
        Dim group As String             'サイズグループ
        Dim type As String              'サイズタイプ
        Dim maker As String             'メーカー品名
        Dim Hiritsu As Single           '画像比率
        Dim QSS As String               'TOPシール指定
        Dim yuko As Boolean             '有効使用
        Dim point As stc_point
        ''' <summary>
        ''' discount is an unsized array, so it is Nothing in each new stc_size until it is
        ''' allocated; copying an stc_size shares the same array reference.
        ''' </summary>
        Dim discount() As stc_sizeDiscount
        Dim print_Max As stc_size_MAX
        Dim Ord_Cnt As Int32            '最大発注枚数（一度に印刷できる枚数）

        ''' <summary>
        ''' No is the first sort key in CompareTo; ResetNo sets it to 0, and once two sizes both
        ''' have No = 0 their order falls to H and then to W.
        ''' </summary>
        Dim No As Int32
        ''sort順--
        ''番号、縦、横
        Public Sub ResetNo()
            Me.No = 0
        End Sub
        ''' <summary>
        ''' CompareTo is Private, so it is reached only through IComparable, for example when
        ''' Array.Sort is called on an stc_size array. Sizes sort ascending by No, then H, then W:
        ''' with No equal, a size with H = 89 comes before one with H = 127, and if H is also equal
        ''' the smaller W comes first.
        ''' </summary>
        Private Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo
            Dim res As Integer
            Try
                ' CType unboxes the argument; if obj is not an stc_size the cast throws, control
                ' goes to Catch, and the function ends without a Return, giving the Integer
                ' default of 0 so the pair counts as equal.
                Dim ss As stc_size = CType(obj, stc_size)
                res = Me.No.CompareTo(ss.No)
                If res = 0 Then
                    res = Me.H.CompareTo(ss.H)
                End If
                If res = 0 Then
                    res = Me.W.CompareTo(ss.W)
                End If
                Return res
            Catch ex As Exception
                res = 0
            End Try

        End Function

    End Structure
    ''------構造体--限界サイズ----------
    Public Structure stc_size_MAX
        Public yuko As Boolean
        Public count As Int32
    End Structure

    ''-----構造体--ポイント情報----------
    Public Structure stc_point
        Public yuko As Boolean
        Public point_back As Single ' 0.02%まで
    End Structure
    ''------ユーザー情報-----------------
    Public Structure stc_userinfo
        Public name As String
        Public post As String
        Public pref As String
        Public city As String
        Public town As String
        Public mantion As String
        Public tel As String
        Public mail As String
        Public pass As String
    End Structure
    ''-------構造体ディスカウント情報-----------
    Public Structure stc_sizeDiscount
        Public yuko   As Boolean
        Public count As Int32
        Public price As Single
    End Structure
    ''-----　卒アルサイズ------
    Public Structure stc_school_print_size
        Public size_name As String
        Public size_tanka As Single
        Public print_aishi As Boolean
        Public size_id As Int32
    End Structure

    ''----------マルチサイズ------------`

    Public Structure stc_multi_print_size
        Public size_name As String '---サイズ
        Public in_printCnt As Int32
        Public tanka As Int32 '変動
        Public size_id As Int32
    End Structure

    ''-----卒アルサイズ見本-------
    Public Structure stc_school_print_mihon
        Public size_name As String '---サイズ
        Public retsu As Int32
        Public gyo As Int32
        Public tanka As Single '変動
        Public size_id As Int32
    End Structure

    '------お客様情報
    Public Structure stc_custmer
        Public shop As String
        Public tanto As String
        Public mail As String
        Public pass As String
        Public post As String
        Public pref As String
        Public city As String
        Public town As String
        Public mantion As String
        Public phone As String
        Public lebel As Int32
        Public cus_id As Int32
        Public name As String
        Public point As Int32
        Public point_riyo As Int32
        Public price As String
    End Structure

    ''' <summary>
    ''' cutmaer is a single module-wide stc_custmer value, so every part of the program reads and
    ''' writes the same customer record.
    ''' </summary>
    Public cutmaer As stc_custmer


    ''--------種別---------
    Enum TY As Int32
        ''' <summary>
        ''' TY and Scale_TY both map 0 and 1, but TY uses Int32 while Scale_TY uses Int16, which
        ''' matches the Int16 TY fields in STC_SEL_IMG and stcSelImg_variety.
        ''' </summary>
        yuko = 0
        tate = 1
    End Enum
    ''-----モード---------
    Enum Mode As Int32
        ''' <summary>
        ''' Post, syomei and school take 1, 2 and 3 by implicit increment from Multi = 0, and Non is
        ''' set apart at 99. prm_mode and stcSelImg_variety.Mode are Int32 rather than Mode, so
        ''' values pass between them as plain numbers.
        ''' </summary>
        Multi = 0
        Post
        syomei
        school
        Non = 99
    End Enum
    '-------画像縮尺--------
    Public ThumbPict_hiritsu As Single
    Public Temp_Bool As Boolean
    ''-------注文番号----
    Public Order_No As String
    '------この変数なっげーな-----------
    Public Sel_Img_variety() As stcSelImg_variety
    ''--------イメージパス---------
    Public prm_IMG_Path As String
    ''-------モード番号----
    Public prm_mode As Int32
    '------卒アルオン・オフ-----
    Public prm_school_On_Off As Boolean
    ''-----卒アルカリ取得ID---------
    Public prm_school_id As Int32
    ''卒アルフォルダー名
    Public prm_school_Fold As String
    ''卒アル名
    Public prm_school_Name As String

    ''------卒業式情報---
    Public school_set_ivent As STC_School_set
    ''-------見本配置設定---------
    Public school_print_mihon() As stc_school_print_mihon
    ''-------発注確認情報-----------
    Public school_print_size() As stc_school_print_size
    ''--------マルチオン・オフ-----
    Public prm_Multi_print_ON_PFF As Boolean
    ''-------マルチプリント文字列一時保存-----
    Public prm_Multi_size_Name As String
    ''' <summary>
    ''' The prm_Multi_* values are single module-level slots, so they hold only one multi-print
    ''' selection at a time; a new selection overwrites the previous one.
    ''' </summary>
    Public prm_Multi_cnt As Int32
    ''-------選択サイズID--
    Public prm_Muulti_size_id As Int32
    ''-------マルチ配置一時保存----------
    Public prm_Multi_retu As Int32
    Public prm_Multi_gyo As Int32
    ''-------		    〃 　単価情報-----------
    Public prm_Multi_tanka As Single
    ''-------縦横指定------------------
    Public prm_Tateyoko As Int32
    ''-------縦設定---横設定------
    Public M_W As Int32
    Public M_H As Int32
    ''-------マルチプリント情報--------
    Public Multi_size() As stc_multi_print_size
    ''--------ポスト未オン・オフ----------
    Public prm_PostCard_ON_PFF As Boolean
    ''---------発注確認一覧情報--------
    Public Kakunin As STC_Kakunin
    ''FTP用フォルダー名------
    Public FldName As String
    ''-----------自動判定サイズ一覧------
    Public auto_size() As stc_auto_ord_size

    Public Structure stc_auto_ord_size
        Public size_listINDEX As Int32
        Public size_Name As String
        Public size_Hiritsu As Single
    End Structure

    ''' <summary>
    ''' size_point starts as False until something sets it.
    ''' </summary>
    Public size_point As Boolean ' ポイントの有効無効
#Region "sizeInfo"
    'サイズ情報
    Public size_list() As stc_size

#End Region

#Region "userInfo"
    'ユーザー情報
    Public user_info As stc_userinfo

#End Region

    Public IK_Ret As Integer
    Public IK_ImageHandle As Integer
    Public IK_token As Integer

    ''-------画像選択一覧　一時保存------
    Public Sel_Img() As STC_SEL_IMG
    '--------料金リスト----------
    Public soryo() As StC_soryo

    '--------料金リストオン・オフ----------
    Public soryo_Print As STC_soryoPrint
    ''------- 支払い方法リスト
    Public siharai() As STC_siharai


    '--------支払い方法オン・オフ----------
    Public siharai_muryo As STC_siharaimuryo
    ''------ショップ情報リスト----
    Public Shop_info As STC_Shop_info


    ''' <summary>
    ''' size_info and Last_Setting are value-type structures of Booleans, so every flag in them
    ''' starts as False.
    ''' </summary>
    Public size_info As Stc_size_info

    Public Last_Setting As Stc_Last_Setting

    ''--------各情報----------------
    Structure stc_vara
        Public size_Name As String
        Public Ttl_Cnt As Int32
        Public tanka As Int32
    End Structure
    ''-----前回のモード--------
    Public Chice_NowPage As Int32

    ''--------DPI指定---------
    Enum Boost_Dpi As Int32
        ''' <summary>
        ''' Boost_Dpi and Boost_QR use the same member names (L, KG, LL, Big), so the same size name
        ''' selects the matching entry in either enum.
        ''' </summary>
        L = 270
        KG = 280
        LL = 290
        Big = 300
    End Enum
    ''--------QR指定---------
    Enum Boost_QR As Int32
        L = 93
        KG = 94
        LL = 95
        Big = 97
    End Enum
    ''--------EXIFプリント種別---------
    Enum Enum_Exif_PRINT As Int32
        ''' <summary>
        ''' The set_exif_print constant (2) equals NomalPrint here, and both the module-level
        ''' Exif_Print and STC_SEL_IMG.Exif_Print are Int32 fields that hold these numbers.
        ''' </summary>
        ExifPrint = 1
        NomalPrint = 2
        NoPrint = 3
        OnlyFileName = 4
    End Enum
    ''--------高画質サムネイルサイズ---------
    Enum Enum_HQthumb As Int32
        ''' <summary>
        ''' W and H are members of one enum, so Enum_HQthumb.W gives 305 and Enum_HQthumb.H gives
        ''' 223; Enum_thumb likewise pairs 186 with 152.
        ''' </summary>
        W = 305
        H = 223
    End Enum
    ''--------サムネイルサイズ---------
    Enum Enum_thumb As Int32
        W = 186
        H = 152
    End Enum
    ''--------データ送信結果---------
    Enum Flg_data_sosin As Int32
        ''' <summary>
        ''' Zero is the only success value and each failure has its own code, so a caller can test
        ''' for anything other than OK and then branch on the specific reason.
        ''' </summary>
        OK = 0
        User_stop = 1
        Http_Err = 2
        DB_Err = 3
        Mail_Err = 4
    End Enum
    ''--------縦横種別---------
    Enum Scale_TY As Int16
        Yoko = 0
        Tate = 1
    End Enum

    ''--------色補正値---------
    Public Structure STC_COLOR_KEY
        ''' <summary>
        ''' These fields are Single, while the per-image color fields in STC_SEL_IMG are Int32 and
        ''' name their fourth one CT instead of CN, so moving values between the two needs a type
        ''' conversion and field-by-field mapping.
        ''' </summary>
        Public Y As Single
        Public M As Single
        Public C As Single
        Public K As Single
        Public CN As Single
        Public SH As Single
    End Structure

    ''--------ファイル注文情報---------
    Public Structure STC_FIL_ORDER
        Public order_count As Int32
        Public dpof_date As Boolean
        Public kako_path As String
        Public Kako_temp As String
        Public kako_HQ As String
        Public kako_hiritsu As Single
        Public kako_W As Int32
        Public Kako_H As Int32
        Public Moji_Kako As Boolean
    End Structure

    ''--------発注確認情報---------
    Public Structure STC_Kakunin
        Public hassou As String
        Public siharai As String
        Public PostNo As String
        Public Pref As String
        Public City As String
        Public Town As String
        Public Adress As String
        Public Name As String
        Public Mail As String
        Public Tel As String
        Public OrderName As String
        Public OrderNameAdress As String
        Public Comment As String
        Public raiten As Boolean
        Public Price_Print As Single
        Public Price_kihon As Int32
        Public Price_soryo As Int32
        Public Price_soryo_Name As String
        Public Price_tesuuryo As Int32
        Public Price_Total As Int32
        Public Price_Tax As Int32
        Public Order_No As String
        ''' <summary>
        ''' Image is a reference type, so copying a STC_Kakunin value copies the references to these
        ''' two pictures, not the pictures themselves.
        ''' </summary>
        Public Order_ADR_PCT As Image
        Public Order_Res_PCT As Image
        Public Riyo_Point As Int32
        ''' <summary>
        ''' Riyo_nokori is declared As Object, so it can hold a boxed value of any type, unlike the
        ''' Int32 point fields around it.
        ''' </summary>
        Public Riyo_nokori As Object
        Public Kasan_Point As Int32
        Public total_print_cnt As Int32
        Public after_point As Int32
        Public kessai As String
        Public reseept As Boolean
        Public reseept_name As String
        Public reseept_hinmoku As String
    End Structure

    ''--------都道府県別送料---------
    Public Structure STC_PREF
        Public pref As String
        Public soryo As Single
    End Structure

    ''--------プリントサイズ別発送---------
    Public Structure STC_PRINTsize
        Public sizename As String
        Public hasso As String
    End Structure

    ''--------プリント枚数別発送---------
    Public Structure STC_PrintCOUNT
        Public sizename As String
        Public count As Int32
        Public hasso As String
    End Structure

    ''--------選択画像情報---------
    Public Structure STC_SEL_IMG
        Public Fil_Path As String
        Public Fil_Name As String
        Public Fil_Date As String
        Public Temp_Fil As String
        Public Exif_Thumb As String
        Public HiQ_Thumb As String
        Public W As Int32
        Public H As Int32
        Public Hiritsu As Single
        Public Exif_Print As Int32
        ''' <summary>
        ''' ListImg is an Image reference, so copies of a STC_SEL_IMG point to the same image
        ''' object.
        ''' </summary>
        Public ListImg As Image
        Public TY As Int16
        Public Y As Int32
        Public M As Int32
        Public C As Int32
        Public K As Int32
        Public CT As Int32
        Public SH As Int32
        ''' <summary>
        ''' auto is written in brackets because Auto is a Visual Basic keyword; the brackets let it
        ''' serve as a field name.
        ''' </summary>
        Public [auto] As Boolean
        Public autoOver As Single
        Public autoUnder As Single
        ''' <summary>
        ''' Fil_Order is Nothing until it is allocated, and copying a STC_SEL_IMG shares one array,
        ''' so a change made through one copy shows in the other.
        ''' </summary>
        Public Fil_Order() As STC_FIL_ORDER
    End Structure

    ''--------卒業式設定---------
    Public Structure STC_School_set
        Public title As String
        Public idx_min As Int32
        Public idx_max As Int32
        Public idx_cnt As Int32
        Public print_mihon_idx As Int32
        Public mihon_retu As Int32
        Public mihon_gyo As Int32
        Public print_size_idx As Int32
    End Structure

    ''--------ショップ情報---------
    Public Structure STC_Shop_info
        Public Anouns As String
        Public Post As String
        Public Pref As String
        Public City As String
        Public Town As String
        Public mantion As String
        Public Shop_name As String
        Public tanto As String
        Public shop_url As String
        Public shop_mail As String
        Public shop_tel As String
        Public tax_inc As Boolean
        Public tax As Int32
    End Structure

    ''--------送料割引---------
    Public Structure STC_discount
        ''' <summary>
        ''' STC_discount and STC_discount_price have identical fields but are separate types, so one
        ''' cannot be assigned to the other without copying each field.
        ''' </summary>
        Public ON_OFF_ALL As Boolean
        Public count_ALL As Int32
    End Structure

    Public Structure STC_discount_price
        Public ON_OFF_ALL As Boolean
        Public count_ALL As Int32
    End Structure

    ''--------支払い方法---------
    Public Structure STC_siharai
        Public name As String
        Public price As Int32
    End Structure

    ''' <summary>
    ''' STC_siharaimuryo and STC_soryomuryo have the same four fields but are also separate types
    ''' and cannot be assigned to each other directly.
    ''' </summary>
    Public Structure STC_siharaimuryo
        Public ON_OFF As Boolean
        Public ON_Count As Boolean
        Public count As Int32
        Public price As Int32
    End Structure

    ''--------送料プリント設定---------
    Public Structure STC_soryoPrint
        ''' <summary>
        ''' printsize and printcount are unsized arrays, so they are Nothing in a new STC_soryoPrint
        ''' until they are allocated.
        ''' </summary>
        Public print As Boolean
        Public count As Boolean
        Public printsize() As STC_PRINTsize
        Public printcount() As STC_PrintCOUNT
        Public muryo As STC_soryomuryo
    End Structure

    Public Structure STC_soryomuryo
        Public ON_OFF As Boolean
        Public ON_Count As Boolean
        Public count As Int32
        Public price As Int32
    End Structure

    ''--------送料---------
    Public Structure StC_soryo
        Public name As String
        Public kihon As Int32
        Public raiten As Boolean
        Public siharai_OFF As Boolean
        ''' <summary>
        ''' pref is an unsized STC_PREF array holding one soryo amount per pref entry; it is Nothing
        ''' until allocated.
        ''' </summary>
        Public pref() As STC_PREF
        Public discount As STC_discount
        Public discount_price As STC_discount_price
    End Structure

    ''--------前回の設定---------
    Public Structure Stc_Last_Setting
        Public ondate As Boolean
        Public print As Boolean
        Public printSize As Boolean
        Public color As Boolean
        Public setFrm As Boolean
    End Structure

    ''--------サイズ設定---------
    Public Structure Stc_size_info
        Public Dpof_Print As Boolean
        Public Date_GazoIn As Boolean
        Public Color_change As Boolean
        Public Dpof_IN As Boolean
        Public Point_Back As Boolean
    End Structure

    ''--------種類別画像情報---------
    Public Structure stcSelImg_variety
        ''' <summary>
        ''' The module-level Sel_Img_variety array is made of these records; Order_cnt is Int32
        ''' while Order_tanka is Single, so totals mixing the two are computed in floating point.
        ''' </summary>
        Public size_name As String
        Public Fil_Path As String
        Public Fil_Name As String
        Public Exif_Thumb As String
        Public ListImg As Image
        Public Order_cnt As Int32
        Public Order_tanka As Single
        Public etc As String
        Public TY As Int16
        Public Mode As Int32
    End Structure
End Module
