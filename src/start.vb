' Starts the order client: start_Load makes sure no second copy is running, fills in and creates
' the local folders from My.Settings, and builds setting_fld_root, which start_Shown needs later.
' start_Shown loads the numeric settings into globals, falling back to defaults. It then posts a
' "top" request to the server, reads connection values from the reply, and downloads any of the
' four .dat files whose version string changed. It parses three of those files into shared
' globals, collects usable font names, hides this form and shows n_001. Button1_Click posts a
' login and, on a reply, replaces size_list with the server's list and shows p_001.
Imports System.Data.OleDb
Imports System.Security
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO.Compression
Imports System.IO
Public Class start
    ''' <summary>
    ''' Size_Doc, Pay_Doc and Setting_Doc are each filled by one loader below, and that loader
    ''' parses its file only while the field is still Nothing. Later calls on the same form instance
    ''' reuse the first parse, even if the file on disk has changed since.
    ''' </summary>
    Dim Size_Doc As Xml.XmlDocument
    Dim Pay_Doc As Xml.XmlDocument
    Dim Mail_Doc As Xml.XmlDocument
    Dim Setting_Doc As Xml.XmlDocument
    Public Structure STC_SIZE
        Dim ID As Integer
        Dim name As String
        Dim W As Single
        Dim H As Single
    End Structure
    Dim XML_Size() As STC_SIZE

    ''' <summary>
    ''' Runs before start_Shown and must finish first, because start_Shown builds every .dat path
    ''' from setting_fld_root, which is assigned near the end of this handler.
    ''' </summary>
    Private Sub start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ProcName As String
        ' GetProcessesByName also returns this process, so an upper bound of 0 means only this
        ' copy is running. Any value above 0 means at least one other process has the same name.
        ProcName = Diagnostics.Process.GetCurrentProcess.ProcessName
        If Diagnostics.Process.GetProcessesByName(ProcName).GetUpperBound(0) > 0 Then
            MessageBox.Show("注文ソフトはすでに起動しています")
            Me.Close() '自身(起動しているフォーム)を閉じる
        End If

        ' The saved sub_url replaces the current global only when it is non-empty; an empty
        ' setting leaves the global as it already was.
        If My.Settings.sub_url <> "" Then
            sub_url = My.Settings.sub_url
        End If

        Me.Text = "注文ソフト起動中"
        ' DoEvents lets the new title paint before the blocking folder work below.
        My.Application.DoEvents()
        ' The login controls stay hidden during startup, and both labels are shown instead.
        Button1.Visible = False
        Label1.Visible = True
        Label2.Visible = True
        TextBox1.Visible = False
        TextBox2.Visible = False
        ' Every folder step is inside this Try, so any exception from a bad path or failed
        ' directory creation goes straight to the reset prompt in the Catch.
        Try
            ' Each folder follows the same steps: an empty setting gets its default under
            ' c:\print_order_system, the directory is created when missing, and the path is copied
            ' to a global. These setting changes are not saved here; the Save in start_Shown
            ' writes them.
            If My.Settings.system_fld = "" Then
                My.Settings.system_fld = "c:\print_order_system"
            End If

            If IO.Directory.Exists(My.Settings.system_fld) = False Then
                My.Computer.FileSystem.CreateDirectory(My.Settings.system_fld)
            End If
            temp_system_fld = My.Settings.system_fld

            If My.Settings.soft_fld = "" Then
                My.Settings.soft_fld = "c:\print_order_system\system_soft"
            End If

            If IO.Directory.Exists(My.Settings.soft_fld) = False Then
                My.Computer.FileSystem.CreateDirectory(My.Settings.soft_fld)
            End If
            temp_soft_fld = My.Settings.soft_fld


            If My.Settings.order_fld = "" Then
                My.Settings.order_fld = "c:\print_order_system\order"
            End If

            If IO.Directory.Exists(My.Settings.order_fld) = False Then
                My.Computer.FileSystem.CreateDirectory(My.Settings.order_fld)
            End If
            temp_order_fld = My.Settings.order_fld

            If My.Settings.school_fld = "" Then
                My.Settings.school_fld = "c:\print_order_system\school"
            End If

            If IO.Directory.Exists(My.Settings.school_fld) = False Then
                My.Computer.FileSystem.CreateDirectory(My.Settings.school_fld)
            End If

            If My.Settings.setting_fld = "" Then
                My.Settings.setting_fld = "c:\print_order_system\setting"
            End If

            If IO.Directory.Exists(My.Settings.setting_fld) = False Then
                My.Computer.FileSystem.CreateDirectory(My.Settings.setting_fld)
            End If

            temp_setting_fld = My.Settings.setting_fld
            ' With the default setting folder this gives "c:\print_order_system\setting\17_", so
            ' the size file becomes "c:\print_order_system\setting\17_size.dat". The same 17 is
            ' sent as the shop value in the server requests.
            setting_fld_root = temp_setting_fld & "\" & 17 & "_"

        Catch ex As Exception
            ' Reached when any folder step throws. The dialog asks whether to reset the folder
            ' settings; either answer ends with the form closing.
            Dim r As DialogResult = MessageBox.Show( _
                 "設定されているソフト用のシステムフォルダが見つかりません" & vbCrLf & "ソフト用のシステムフォルダを初期化しますか？" & vbCrLf & _
                        "はいを押すとシステムフォルダの初期化して終了、いいえを押すとそのまま終了します", _
             "確認", _
             MessageBoxButtons.YesNo, _
             MessageBoxIcon.Error)
            ' Yes writes the five default folder paths and ord_frm 10, and saves at once because
            ' the form closes right after. The reset takes effect on the next start.
            If r = System.Windows.Forms.DialogResult.Yes Then
                My.Settings.system_fld = "c:\print_order_system"
                My.Settings.soft_fld = "c:\print_order_system\system_soft"
                My.Settings.order_fld = "c:\print_order_system\order"
                My.Settings.setting_fld = "c:\print_order_system\setting"
                My.Settings.school_fld = "c:\print_order_system\school"
                My.Settings.ord_frm = 10
                My.Settings.Save()
            End If



            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Runs once the form is displayed. The order is: numeric settings, server handshake, optional
    ''' file download, XML parsing, font list, then the hand-over to n_001. A failure in the
    ''' handshake or the download closes the form before any parsing is done.
    ''' </summary>
    Private Sub start_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        prm_school_On_Off = False
        Label2.Text = "Ver.4.02"
        Exif_Print = 2
        ' A stored 0 counts as unset, so the default 10 is used; this matches the value the reset
        ' in start_Load writes.
        If My.Settings.ord_frm <> 0 Then
            Ord_frm = My.Settings.ord_frm
        Else
            Ord_frm = 10
        End If
        ' The Exif_Print value of 2 set above is replaced here: by the saved value when it is
        ' non-zero, otherwise by 2 again.
        If My.Settings.Exif_Print <> 0 Then
            Exif_Print = My.Settings.Exif_Print
        Else
            Exif_Print = 2
        End If

        ' The colour values use the same rule: 0 means unset. The defaults are 4.5 for Y, M and C
        ' and 8 for K, CN and SH, so a saved value of exactly 0 can never be kept.
        If My.Settings.Color_Y <> 0 Then
            COLOR_KEY.Y = My.Settings.Color_Y
        Else
            COLOR_KEY.Y = 4.5
        End If

        If My.Settings.Color_M <> 0 Then
            COLOR_KEY.M = My.Settings.Color_M
        Else
            COLOR_KEY.M = 4.5
        End If


        If My.Settings.Color_C <> 0 Then
            COLOR_KEY.C = My.Settings.Color_C
        Else
            COLOR_KEY.C = 4.5
        End If

        If My.Settings.Color_K <> 0 Then
            COLOR_KEY.K = My.Settings.Color_K
        Else
            COLOR_KEY.K = 8
        End If

        If My.Settings.Color_CN <> 0 Then
            COLOR_KEY.CN = My.Settings.Color_CN
        Else
            COLOR_KEY.CN = 8
        End If

        If My.Settings.Color_SH <> 0 Then
            COLOR_KEY.SH = My.Settings.Color_SH
        Else
            COLOR_KEY.SH = 8
        End If

        ' The defaults chosen above go only into the globals, not into My.Settings. This Save
        ' mainly persists the folder paths that start_Load filled in.
        My.Settings.Save()


        Me.Text = "通信準備完了"
        My.Application.DoEvents()
        ' The one-second Sleep runs on the UI thread, so the form does not respond while it waits.
        System.Threading.Thread.Sleep(1000)
        ' data_url holds the POST fields and starts with shop=17. The same table is reused for the
        ' "file" request, which then also carries the name of each file to fetch.
        Dim data_url As Collections.Hashtable = New Collections.Hashtable
        data_url.Add("shop", 17)
        ' The reply is read as key=value pairs joined by '&'. An empty reply skips both the
        ' parsing and the download, so the loaders below read whatever .dat files are already on
        ' disk.
        Dim sr As String = post_conect("", "top", data_url)
        Dim file_down_flg As Boolean = False
        Dim new_ver As New Collections.Generic.Dictionary(Of String, String)
        If sr <> "" Then
            Dim Allstr() As String = Split(sr, "&")
            For cnt As Integer = 0 To Allstr.Length - 1
                ' Only the text between the first and second '=' becomes the value. Keys are
                ' compared exactly and are case-sensitive, and unknown keys are ignored.
                Dim sstr() As String = Split(Allstr(cnt), "=")
                If sstr(0) = "yuko" Then
                    ' The value goes through CInt. For example, "yuko=-9" shows the message and
                    ' closes the form, while "yuko=-8" or higher lets startup continue.
                    If CInt(sstr(1)) < -8 Then
                        MsgBox("現在、お店の都合により注文ができません")
                        Me.Close()
                        Exit Sub
                    End If
                End If

                If sstr(0) = "http_url" Then
                    httpUpLoadURL = sstr(1)
                    ' Any CR or LF is removed from the URL, for example a line end that followed
                    ' the value in the reply.
                    httpUpLoadURL = httpUpLoadURL.Replace(vbCr, "").Replace(vbLf, "")
                End If

                If sstr(0) = "cose" Then
                    shop_cose = sstr(1)
                End If

                ' The FTP and secondary values are trimmed of surrounding spaces before they are
                ' stored in their globals.
                If sstr(0) = "ftpdef" Then
                    ftp_url = Trim(sstr(1))
                End If
                If sstr(0) = "ftpuser" Then
                    ftp_user = Trim(sstr(1))
                End If
                If sstr(0) = "ftppass" Then
                    ftp_pass = Trim(sstr(1))
                End If
                If sstr(0) = "sec_ftp" Then
                    subftp_url = Trim(sstr(1))
                End If
                If sstr(0) = "sec_user" Then
                    subftp_user = Trim(sstr(1))
                End If
                If sstr(0) = "sec_pass" Then
                    subftp_pass = Trim(sstr(1))
                End If

                If sstr(0) = "size" Then
                    ' A file is fetched again when the server's version string differs from the
                    ' one saved in My.Settings, or when the local file is gone. The new version
                    ' string is recorded only after its file has been written.
                    If My.Settings.size = Trim(sstr(1)) AndAlso _
                    IO.File.Exists(setting_fld_root & "size.dat") Then
                    Else
                        ' For example, if the saved size version is "3" and the reply has
                        ' "size=4", then "size" is added to data_url and new_ver("size") becomes
                        ' "4". The setting still reads "3" until the file has been written. A
                        ' reply that names the same file twice makes the second Hashtable.Add
                        ' throw.
                        file_down_flg = True
                        data_url.Add("size", "size")
                        new_ver("size") = Trim(sstr(1))
                    End If
                End If

                ' The soryo, siharai and data entries follow the same version-or-missing-file
                ' rule, each with its own .dat file and its own setting.
                If sstr(0) = "soryo" Then
                    If My.Settings.soryo = Trim(sstr(1)) AndAlso _
                    IO.File.Exists(setting_fld_root & "soryo.dat") Then
                    Else
                        file_down_flg = True
                        data_url.Add("soryo", "soryo")
                        new_ver("soryo") = Trim(sstr(1))
                    End If
                End If

                If sstr(0) = "siharai" Then
                    If My.Settings.siharai = Trim(sstr(1)) AndAlso _
                    IO.File.Exists(setting_fld_root & "siharai.dat") Then
                    Else
                        file_down_flg = True
                        data_url.Add("siharai", "siharai")
                        new_ver("siharai") = Trim(sstr(1))
                    End If
                End If

                If sstr(0) = "data" Then
                    If My.Settings.data = Trim(sstr(1)) AndAlso _
                    IO.File.Exists(setting_fld_root & "data.dat") Then
                    Else
                        file_down_flg = True
                        data_url.Add("data", "data")
                        new_ver("data") = Trim(sstr(1))
                    End If
                End If


            Next
            ' Settings are saved here; new version strings are kept aside until their files
            ' are written.
            My.Settings.Save()
        End If



        ' The second request asks for "file". Its reply is split into pieces on "&&", and each
        ' piece is split into a name and its contents on "==".
        If file_down_flg = True Then
            System.Threading.Thread.Sleep(1000)
            Dim rcv As String = post_conect("", "file", data_url)
            Dim rcv_str() As String = Split(rcv, "&&")
            For cnt As Integer = 0 To rcv_str.Length - 1
                Dim sstr() As String = Split(rcv_str(cnt), "==")
                ' Only the four known names are written; any other piece in the reply is skipped.
                If Trim(sstr(0)) = "size" Or Trim(sstr(0)) = "soryo" Or Trim(sstr(0)) = "siharai" Or Trim(sstr(0)) = "data" Then
                    ' The file name is built from the trimmed name, so a piece named " size" is
                    ' still written to 17_size.dat. Only the text before any later "==" in that
                    ' piece is written.
                    Dim nm_str As String = setting_fld_root & Trim(sstr(0)) & ".dat"
                    Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("utf-8")
                    ' WriteAllText replaces the whole file and writes it as UTF-8.
                    System.IO.File.WriteAllText(nm_str, sstr(1), enc)
                    If new_ver.ContainsKey(Trim(sstr(0))) Then
                        ' My.Settings is indexed by property name here. Each version is stored
                        ' only after its file was written, so an interrupted download is fetched
                        ' again on the next start.
                        My.Settings(Trim(sstr(0))) = new_ver(Trim(sstr(0)))
                    End If
                    ' The flag is cleared as soon as any one of the four names has been written.
                    ' The failure check below therefore closes the form only when none of them
                    ' came back.
                    file_down_flg = False
                End If
            Next
            My.Settings.Save()

        End If

        If file_down_flg = True Then
            MsgBox("ソフトの起動に失敗しました")
            Me.Close()
            Exit Sub
        End If

        ' The three loaders read size, soryo and data in that order. The siharai list is read by
        ' soryo_IN from the soryo file; siharai.dat is not passed to any loader here.
        size_in(setting_fld_root & "size.dat")
        soryo_IN(setting_fld_root & "soryo.dat")
        data_IN(setting_fld_root & "data.dat")
        ' The font families are enumerated for the graphics context of PictureBox1, and g is
        ' disposed once the list has been built.
        Dim g As Graphics = PictureBox1.CreateGraphics()
        Dim ffm() As FontFamily = FontFamily.GetFamilies(g)
        ' ffs is reset to a single slot, and the first matching family overwrites it. If no family
        ' matches, ffs keeps one empty entry.
        ReDim ffs(0)
        Dim n As Integer = 0

        For i As Integer = 0 To ffm.Length - 1
            ' A family is kept only when it offers both the Regular style and the combined
            ' Bold-and-Italic style. Each match grows ffs by one with ReDim Preserve.
            If ffm(i).IsStyleAvailable(FontStyle.Regular) Then
                If ffm(i).IsStyleAvailable(FontStyle.Bold Or FontStyle.Italic) Then
                    ReDim Preserve ffs(n)
                    ffs(n) = ffm(i).Name
                    n = n + 1
                End If
            End If
        Next
        g.Dispose()
        My.Application.DoEvents()
        ' The form is hidden, not closed, so it stays alive while n_001 is shown.
        Me.Hide()
        n_001.Show()
    End Sub
    ''' <summary>
    ''' Copies the tax and shop fields from the data file into Shop_info. Each "//" path takes the
    ''' first matching element anywhere in the document. InnerText is read without a Nothing check,
    ''' so every one of these elements must exist or the method throws.
    ''' </summary>
    Private Sub data_IN(ByVal fail As String)
        If Setting_Doc Is Nothing Then
            Setting_Doc = New Xml.XmlDocument
            Setting_Doc.Load(fail)
        End If
        Dim pd As Boolean = True
        Dim nd As Xml.XmlNode
        nd = Setting_Doc.SelectSingleNode("//tax_info/tax_inc")
        Shop_info.tax_inc = nd.InnerText
        nd = Setting_Doc.SelectSingleNode("//tax_info/tax_percent")
        Shop_info.tax = nd.InnerText
        nd = Setting_Doc.SelectSingleNode("//shop_info/shop_anouns")
        Shop_info.Anouns = nd.InnerText
        nd = Setting_Doc.SelectSingleNode("//shop_info/shop_post")
        Shop_info.Post = nd.InnerText
        nd = Setting_Doc.SelectSingleNode("//shop_info/shop_pref")
        Shop_info.Pref = nd.InnerText
        nd = Setting_Doc.SelectSingleNode("//shop_info/shop_city")
        Shop_info.City = nd.InnerText
        nd = Setting_Doc.SelectSingleNode("//shop_info/shop_town")
        Shop_info.Town = nd.InnerText
        nd = Setting_Doc.SelectSingleNode("//shop_info/shop_mantion")
        Shop_info.mantion = nd.InnerText
        nd = Setting_Doc.SelectSingleNode("//shop_info/shop_name")
        Shop_info.Shop_name = nd.InnerText
        nd = Setting_Doc.SelectSingleNode("//shop_info/shop_tanto")
        Shop_info.tanto = nd.InnerText
        nd = Setting_Doc.SelectSingleNode("//shop_info/shop_url")
        Shop_info.shop_url = nd.InnerText
        nd = Setting_Doc.SelectSingleNode("//shop_info/shop_mail")
        Shop_info.shop_mail = nd.InnerText
        nd = Setting_Doc.SelectSingleNode("//shop_info/shop_tel")
        Shop_info.shop_tel = nd.InnerText

    End Sub
    ''' <summary>
    ''' Reads the Pay_Doc file into soryo, soryo_Print and its two lists, siharai, and
    ''' siharai_muryo. Child elements are matched by name, unknown names are ignored, and a repeated
    ''' name overwrites the earlier value. Text values are turned into the field types by implicit
    ''' conversion.
    ''' </summary>
    Private Sub soryo_IN(ByVal file As String)
        If Pay_Doc Is Nothing Then
            Pay_Doc = New Xml.XmlDocument
            Pay_Doc.Load(file)
        End If
        Dim pd As Boolean = True
        Dim nd As Xml.XmlNodeList
        Dim nd_ch As Xml.XmlNodeList
        ' Each hasso element under hasso_info becomes one soryo entry, in document order. With
        ' none found, soryo is not resized and the loop below does not run.
        nd = Pay_Doc.SelectNodes("//hasso_info/hasso")
        Try
            If nd.Count > 0 Then
                ReDim soryo(nd.Count - 1)
            Else
                pd = False
            End If

        Catch ex As Exception
            pd = False
        End Try
        ' The discount flags and counts are reset first, so a hasso element with no discount
        ' children ends up with False and 0.
        For cnt1 As Integer = 0 To nd.Count - 1
            soryo(cnt1).discount.ON_OFF_ALL = False
            soryo(cnt1).discount.count_ALL = 0
            soryo(cnt1).discount_price.ON_OFF_ALL = False
            soryo(cnt1).discount_price.count_ALL = 0
            nd_ch = nd(cnt1).ChildNodes
            For cnt As Integer = 0 To nd_ch.Count - 1
                If nd_ch(cnt).Name = "hasso_name" Then
                    soryo(cnt1).name = nd_ch(cnt).InnerText
                End If
                If nd_ch(cnt).Name = "hasso_kihon" Then
                    soryo(cnt1).kihon = nd_ch(cnt).InnerText
                End If
                If nd_ch(cnt).Name = "hasso_raiten" Then
                    soryo(cnt1).raiten = nd_ch(cnt).InnerText
                End If

                If nd_ch(cnt).Name = "hasso_on_paylist" Then
                    soryo(cnt1).siharai_OFF = nd_ch(cnt).InnerText
                End If

                ' The nested discount_all_on and discount_all_count elements fill the discount
                ' pair; the price variant below fills discount_price in the same way.
                If nd_ch(cnt).Name = "hasso_discount_all" Then
                    Dim nd_cc As Xml.XmlNodeList
                    nd_cc = nd_ch(cnt).ChildNodes
                    For cnt2 As Integer = 0 To nd_cc.Count - 1
                        If nd_cc(cnt2).Name = "discount_all_on" Then
                            soryo(cnt1).discount.ON_OFF_ALL = nd_cc(cnt2).InnerText
                        End If
                        If nd_cc(cnt2).Name = "discount_all_count" Then
                            soryo(cnt1).discount.count_ALL = nd_cc(cnt2).InnerText
                        End If
                    Next
                End If

                If nd_ch(cnt).Name = "hasso_discount_price_all" Then
                    Dim nd_cc As Xml.XmlNodeList
                    nd_cc = nd_ch(cnt).ChildNodes
                    For cnt2 As Integer = 0 To nd_cc.Count - 1
                        If nd_cc(cnt2).Name = "discount_all_price_on" Then
                            soryo(cnt1).discount_price.ON_OFF_ALL = nd_cc(cnt2).InnerText
                        End If
                        If nd_cc(cnt2).Name = "discount_all_price_count" Then
                            soryo(cnt1).discount_price.count_ALL = nd_cc(cnt2).InnerText
                        End If
                    Next
                End If

                ' Each child of hasso_pref becomes one pair: the element's name goes into pref and
                ' its text into soryo. For example, a child <A>800</A> gives pref "A" and soryo
                ' "800".
                If nd_ch(cnt).Name = "hasso_pref" Then
                    Dim nd_cc As Xml.XmlNodeList
                    nd_cc = nd_ch(cnt).ChildNodes
                    Try

                        If nd_cc.Count > 0 Then
                            ReDim soryo(cnt1).pref(nd_cc.Count - 1)
                            For cnt2 As Integer = 0 To nd_cc.Count - 1
                                soryo(cnt1).pref(cnt2).pref = nd_cc(cnt2).Name
                                soryo(cnt1).pref(cnt2).soryo = nd_cc(cnt2).InnerText
                            Next
                            pd = True
                        Else
                            pd = False
                        End If

                    Catch ex As Exception
                        pd = False
                    End Try


                End If

            Next

        Next

        ' The text of the first hasso_condition1 element is converted to Boolean and decides
        ' whether the condition1 list is read at all. That element must exist, since nd(0) is used
        ' without a check.
        nd = Pay_Doc.SelectNodes("//hasso_condition1")
        soryo_Print.print = nd(0).InnerText
        If soryo_Print.print = True Then
            nd = Pay_Doc.SelectNodes("//hasso_info/condition1")

            Try
                If nd.Count > 0 Then
                    ' Each condition1 element gives one printsize entry, holding a size name and a
                    ' hasso name.
                    ReDim soryo_Print.printsize(nd.Count - 1)
                    For cnt1 As Integer = 0 To nd.Count - 1
                        nd_ch = nd(cnt1).ChildNodes
                        For cnt2 As Integer = 0 To nd_ch.Count - 1
                            If nd_ch(cnt2).Name = "conditional_size_name" Then
                                soryo_Print.printsize(cnt1).sizename = nd_ch(cnt2).InnerText
                            End If
                            If nd_ch(cnt2).Name = "conditional_pay_name" Then
                                soryo_Print.printsize(cnt1).hasso = nd_ch(cnt2).InnerText
                            End If
                        Next

                    Next
                Else
                    pd = False
                End If
            Catch ex As Exception
                pd = False
            End Try
        End If
        ' The hasso_condition2 flag works the same way and fills printcount, which also carries a
        ' count for each entry.
        nd = Pay_Doc.SelectNodes("//hasso_condition2")
        soryo_Print.count = nd(0).InnerText
        If soryo_Print.count = True Then
            nd = Pay_Doc.SelectNodes("//hasso_info/condition2")

            Try
                If nd.Count > 0 Then
                    ReDim soryo_Print.printcount(nd.Count - 1)
                    For cnt1 As Integer = 0 To nd.Count - 1
                        nd_ch = nd(cnt1).ChildNodes
                        For cnt2 As Integer = 0 To nd_ch.Count - 1
                            If nd_ch(cnt2).Name = "conditional_size_name" Then
                                soryo_Print.printcount(cnt1).sizename = nd_ch(cnt2).InnerText
                            End If
                            If nd_ch(cnt2).Name = "conditional_count" Then
                                soryo_Print.printcount(cnt1).count = nd_ch(cnt2).InnerText
                            End If
                            If nd_ch(cnt2).Name = "conditional_pay_name" Then
                                soryo_Print.printcount(cnt1).hasso = nd_ch(cnt2).InnerText
                            End If

                        Next
                    Next
                Else
                    pd = False
                End If
            Catch ex As Exception
                pd = False
            End Try
        End If
        ' Only the first pay_condition1 element is read. Its check, price_count, price and count
        ' children fill soryo_Print.muryo.
        nd = Pay_Doc.SelectNodes("//pay_condition1")
        nd_ch = nd(0).ChildNodes
        For cnt2 As Integer = 0 To nd_ch.Count - 1
            If nd_ch(cnt2).Name = "check" Then
                soryo_Print.muryo.ON_OFF = nd_ch(cnt2).InnerText
            End If
            If nd_ch(cnt2).Name = "price_count" Then
                soryo_Print.muryo.ON_Count = nd_ch(cnt2).InnerText
            End If
            If nd_ch(cnt2).Name = "price" Then
                soryo_Print.muryo.price = nd_ch(cnt2).InnerText
            End If
            If nd_ch(cnt2).Name = "count" Then
                soryo_Print.muryo.count = nd_ch(cnt2).InnerText
            End If

        Next
        ' Each siharai element under hasso_info becomes one siharai entry, holding a name and a
        ' price.
        nd = Pay_Doc.SelectNodes("//hasso_info/siharai")

        Try
            If nd.Count > 0 Then
                ReDim siharai(nd.Count - 1)
            Else
                pd = False
            End If

        Catch ex As Exception
            pd = False
        End Try

        For cnt1 As Integer = 0 To nd.Count - 1
            nd_ch = nd(cnt1).ChildNodes
            For cnt2 As Integer = 0 To nd_ch.Count - 1
                If nd_ch(cnt2).Name = "siharai_name" Then
                    siharai(cnt1).name = nd_ch(cnt2).InnerText
                End If
                If nd_ch(cnt2).Name = "siharai_price" Then
                    siharai(cnt1).price = nd_ch(cnt2).InnerText
                End If
            Next
        Next

        ' pay_condition2 fills siharai_muryo with the same four child names as pay_condition1.
        nd = Pay_Doc.SelectNodes("//pay_condition2")
        nd_ch = nd(0).ChildNodes
        For cnt2 As Integer = 0 To nd_ch.Count - 1
            If nd_ch(cnt2).Name = "check" Then
                siharai_muryo.ON_OFF = nd_ch(cnt2).InnerText
            End If
            If nd_ch(cnt2).Name = "price_count" Then
                siharai_muryo.ON_Count = nd_ch(cnt2).InnerText
            End If
            If nd_ch(cnt2).Name = "price" Then
                siharai_muryo.price = nd_ch(cnt2).InnerText
            End If
            If nd_ch(cnt2).Name = "count" Then
                siharai_muryo.count = nd_ch(cnt2).InnerText
            End If

        Next
    End Sub

    ''' <summary>
    ''' Rebuilds size_list from the size file, keeping only entries whose Yuko check passes, and
    ''' reads five global print flags. size_point ends up True only if at least one kept size has
    ''' point enabled.
    ''' </summary>
    Private Sub size_in(ByVal file As String)
        size_point = False
        If Size_Doc Is Nothing Then
            Size_Doc = New Xml.XmlDocument
            Size_Doc.Load(file)
        End If

        Dim nd As Xml.XmlNode
        ' The five flags are read from single elements. Each element must exist, since InnerText
        ' is read without a check.
        nd = Size_Doc.SelectSingleNode("//DPOF")
        size_info.Dpof_Print = nd.InnerText
        nd = Nothing
        nd = Size_Doc.SelectSingleNode("//Date_Gazo_IN")
        size_info.Date_GazoIn = nd.InnerText
        nd = Nothing
        nd = Size_Doc.SelectSingleNode("//Color_Change")
        size_info.Color_change = nd.InnerText
        nd = Nothing
        nd = Size_Doc.SelectSingleNode("//Point_Back")
        size_info.Point_Back = nd.InnerText
        nd = Nothing
        nd = Size_Doc.SelectSingleNode("//Book_Print")
        size_info.Dpof_IN = nd.InnerText
        nd = Nothing
        Dim nd_size As Xml.XmlNodeList
        ' "//size" selects every size element at any depth of the document.
        nd_size = Size_Doc.SelectNodes("//size")
        Dim pd As Boolean = True
        ' cnt2 counts only the sizes that are kept, so size_list has no gaps. For example, with
        ' three sizes where the middle one has Yuko "False", size_list holds the first and third
        ' at indexes 0 and 1.
        Dim cnt2 As Integer = 0
        Dim nd_ch As Xml.XmlNodeList
        For cnt1 As Integer = 0 To nd_size.Count - 1
            nd_ch = nd_size(cnt1).ChildNodes
            ' yuko stays True when there is no Yuko child, or when its text cannot be converted to
            ' Boolean. Only the first Yuko child is looked at, because the loop exits after it.
            Dim yuko As Boolean = True
            For cnt As Integer = 0 To nd_ch.Count - 1
                If nd_ch(cnt).Name = "Yuko" Then
                    Try
                        yuko = nd_ch(cnt).InnerText
                    Catch ex As Exception
                        yuko = True
                    End Try
                    Exit For
                End If
            Next
            If yuko = True Then
                ' The array grows by one while keeping earlier entries. discount gets five slots,
                ' 0 to 4, filled by discount1 to discount5.
                ReDim Preserve size_list(cnt2)
                ReDim size_list(cnt2).discount(4)
                For cnt As Integer = 0 To nd_ch.Count - 1
                    If nd_ch(cnt).Name = "No" Then
                        ' No is assigned only when its text is non-empty; otherwise the entry
                        ' keeps the value it already had.
                        If (nd_ch(cnt).InnerText <> Nothing) AndAlso (nd_ch(cnt).InnerText <> "") Then
                            size_list(cnt2).No = nd_ch(cnt).InnerText
                        End If
                    End If
                    If nd_ch(cnt).Name = "id" Then
                        size_list(cnt2).id = nd_ch(cnt).InnerText
                    End If
                    If nd_ch(cnt).Name = "name" Then
                        size_list(cnt2).name = nd_ch(cnt).InnerText
                    End If
                    If nd_ch(cnt).Name = "W" Then
                        size_list(cnt2).W = nd_ch(cnt).InnerText
                    End If
                    If nd_ch(cnt).Name = "H" Then
                        size_list(cnt2).H = nd_ch(cnt).InnerText
                    End If
                    If nd_ch(cnt).Name = "QSS" Then
                        size_list(cnt2).QSS = nd_ch(cnt).InnerText
                    End If

                    If nd_ch(cnt).Name = "group" Then
                        size_list(cnt2).group = nd_ch(cnt).InnerText
                        ' An empty group text is stored as the string "False".
                        If size_list(cnt2).group = "" Then
                            size_list(cnt2).group = "False"
                        End If
                    End If

                    If nd_ch(cnt).Name = "price" Then
                        size_list(cnt2).Price = nd_ch(cnt).InnerText
                    End If

                    ' point_back is stored only when point.yuko is already True at that child.
                    ' TRU_FLS therefore has to come before point_back in document order; a
                    ' point_back placed before it is skipped.
                    If nd_ch(cnt).Name = "point" Then
                        Dim nd_p As Xml.XmlNodeList
                        nd_p = nd_ch(cnt).ChildNodes
                        For cnt3 As Integer = 0 To nd_p.Count - 1
                            If nd_p(cnt3).Name = "TRU_FLS" Then
                                size_list(cnt2).point.yuko = nd_p(cnt3).InnerText
                            End If
                            If size_list(cnt2).point.yuko = True Then
                                If nd_p(cnt3).Name = "point_back" Then
                                    size_list(cnt2).point.point_back = nd_p(cnt3).InnerText
                                End If
                            End If
                        Next
                        If size_list(cnt2).point.yuko = True Then
                            size_point = True
                        End If

                    End If
                    ' For print_MAX, the count is taken from a child named point_back, and the
                    ' flag from TRU_FLS. Unlike point and the discounts, the count is stored here
                    ' whatever the flag says.
                    If nd_ch(cnt).Name = "print_MAX" Then
                        Dim nd_p As Xml.XmlNodeList
                        nd_p = nd_ch(cnt).ChildNodes
                        For cnt3 As Integer = 0 To nd_p.Count - 1
                            If nd_p(cnt3).Name = "TRU_FLS" Then
                                size_list(cnt2).print_Max.yuko = nd_p(cnt3).InnerText
                            End If
                            If nd_p(cnt3).Name = "point_back" Then
                                size_list(cnt2).print_Max.count = nd_p(cnt3).InnerText
                            End If
                        Next
                    End If

                    ' discount1 to discount5 map to discount(0) to discount(4). The count and
                    ' price children are stored only once TRU_FLS has already set that slot's flag
                    ' to True.
                    If nd_ch(cnt).Name = "discount1" Then
                        Dim nd_p As Xml.XmlNodeList
                        nd_p = nd_ch(cnt).ChildNodes
                        For cnt3 As Integer = 0 To nd_p.Count - 1
                            If nd_p(cnt3).Name = "TRU_FLS" Then
                                size_list(cnt2).discount(0).yuko = nd_p(cnt3).InnerText
                            End If
                            If size_list(cnt2).discount(0).yuko = True Then
                                If nd_p(cnt3).Name = "count" Then
                                    size_list(cnt2).discount(0).count = nd_p(cnt3).InnerText
                                End If
                                If nd_p(cnt3).Name = "price" Then
                                    size_list(cnt2).discount(0).price = nd_p(cnt3).InnerText
                                End If
                            End If

                        Next
                    End If
                    If nd_ch(cnt).Name = "discount2" Then
                        Dim nd_p As Xml.XmlNodeList
                        nd_p = nd_ch(cnt).ChildNodes
                        For cnt3 As Integer = 0 To nd_p.Count - 1
                            If nd_p(cnt3).Name = "TRU_FLS" Then
                                size_list(cnt2).discount(1).yuko = nd_p(cnt3).InnerText
                            End If
                            If size_list(cnt2).discount(1).yuko = True Then
                                If nd_p(cnt3).Name = "count" Then
                                    size_list(cnt2).discount(1).count = nd_p(cnt3).InnerText
                                End If
                                If nd_p(cnt3).Name = "price" Then
                                    size_list(cnt2).discount(1).price = nd_p(cnt3).InnerText
                                End If
                            End If

                        Next
                    End If
                    If nd_ch(cnt).Name = "discount3" Then
                        Dim nd_p As Xml.XmlNodeList
                        nd_p = nd_ch(cnt).ChildNodes
                        For cnt3 As Integer = 0 To nd_p.Count - 1
                            If nd_p(cnt3).Name = "TRU_FLS" Then
                                size_list(cnt2).discount(2).yuko = nd_p(cnt3).InnerText
                            End If
                            If size_list(cnt2).discount(2).yuko = True Then
                                If nd_p(cnt3).Name = "count" Then
                                    size_list(cnt2).discount(2).count = nd_p(cnt3).InnerText
                                End If
                                If nd_p(cnt3).Name = "price" Then
                                    size_list(cnt2).discount(2).price = nd_p(cnt3).InnerText
                                End If
                            End If

                        Next
                    End If
                    If nd_ch(cnt).Name = "discount4" Then
                        Dim nd_p As Xml.XmlNodeList
                        nd_p = nd_ch(cnt).ChildNodes
                        For cnt3 As Integer = 0 To nd_p.Count - 1
                            If nd_p(cnt3).Name = "TRU_FLS" Then
                                size_list(cnt2).discount(3).yuko = nd_p(cnt3).InnerText
                            End If
                            If size_list(cnt2).discount(3).yuko = True Then
                                If nd_p(cnt3).Name = "count" Then
                                    size_list(cnt2).discount(3).count = nd_p(cnt3).InnerText
                                End If
                                If nd_p(cnt3).Name = "price" Then
                                    size_list(cnt2).discount(3).price = nd_p(cnt3).InnerText
                                End If
                            End If

                        Next
                    End If

                    If nd_ch(cnt).Name = "discount5" Then
                        Dim nd_p As Xml.XmlNodeList
                        nd_p = nd_ch(cnt).ChildNodes
                        For cnt3 As Integer = 0 To nd_p.Count - 1
                            If nd_p(cnt3).Name = "TRU_FLS" Then
                                size_list(cnt2).discount(4).yuko = nd_p(cnt3).InnerText
                            End If
                            If size_list(cnt2).discount(4).yuko = True Then
                                If nd_p(cnt3).Name = "count" Then
                                    size_list(cnt2).discount(4).count = nd_p(cnt3).InnerText
                                End If
                                If nd_p(cnt3).Name = "price" Then
                                    size_list(cnt2).discount(4).price = nd_p(cnt3).InnerText
                                End If
                            End If

                        Next
                    End If
                Next

                ' Hiritsu is W divided by H, passed to ToHalfAdjust with 2. For example, W 127 and
                ' H 89 give about 1.427 before that call.
                size_list(cnt2).Hiritsu = ToHalfAdjust(size_list(cnt2).W / size_list(cnt2).H, 2)
                cnt2 = cnt2 + 1
            End If

        Next
    End Sub
    ''' <summary>
    ''' Sends the typed user and password along with shop 17 and acces_no. The reply is read line by
    ''' line: the first line fills cutmaer, and each further line becomes one size_list entry.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The user name is saved before the request is sent, so it is kept even when the login
        ' fails.
        My.Settings.loginUser = Trim(TextBox1.Text)
        My.Settings.Save()

        Dim data_url As Collections.Hashtable = New Collections.Hashtable
        data_url.Add("user", Trim(TextBox1.Text))
        data_url.Add("pass", Trim(TextBox2.Text))
        data_url.Add("shop", 17)
        data_url.Add("id", acces_no)
        ' sub_url is passed as the first argument and "logon=1" as the second, unlike the empty
        ' string and "top" used in start_Shown.
        Dim sr As String = post_conect(sub_url, "logon=1", data_url)

        ' The exact reply "err" or an empty reply is treated as a connection failure.
        If sr = "err" OrElse sr = "" Then
            MsgBox("サーバーに接続できません")
            Me.Close()
        Else
            data_url.Clear()
            data_url = Nothing
            ' A StringReader lets the reply be read one line at a time.
            Dim rs As New IO.StringReader(sr)

            Dim rc As String = rs.ReadLine
            ' The parts of the first line are matched by substring, so a part is assigned to every
            ' listed key whose text it contains. Fnc_DataIn takes the value after the first '='.
            Dim sstr() As String = rc.Split("&")
            For cnt As Integer = 0 To sstr.Length - 1
                If sstr(cnt).IndexOf("userno=") > -1 Then
                    cutmaer.cus_id = Fnc_DataIn(sstr(cnt))
                End If
                If sstr(cnt).IndexOf("shopname=") > -1 Then
                    cutmaer.shop = Fnc_DataIn(sstr(cnt))
                End If
                If sstr(cnt).IndexOf("tanto=") > -1 Then
                    cutmaer.tanto = Fnc_DataIn(sstr(cnt))
                End If
                If sstr(cnt).IndexOf("post=") > -1 Then
                    cutmaer.post = Fnc_DataIn(sstr(cnt))
                End If
                If sstr(cnt).IndexOf("ken=") > -1 Then
                    cutmaer.pref = Fnc_DataIn(sstr(cnt))
                End If
                If sstr(cnt).IndexOf("city=") > -1 Then
                    cutmaer.city = Fnc_DataIn(sstr(cnt))
                End If
                If sstr(cnt).IndexOf("phone=") > -1 Then
                    cutmaer.phone = Fnc_DataIn(sstr(cnt))
                End If
                If sstr(cnt).IndexOf("mail=") > -1 Then
                    cutmaer.mail = Fnc_DataIn(sstr(cnt))
                End If
                If sstr(cnt).IndexOf("pass=") > -1 Then
                    cutmaer.pass = Fnc_DataIn(sstr(cnt))
                End If
                If sstr(cnt).IndexOf("lebel=") > -1 Then
                    cutmaer.lebel = Fnc_DataIn(sstr(cnt))
                End If
            Next
            Dim cnt1 As Integer = 0
            ' The list that size_in loaded is discarded here and replaced by the sizes from this
            ' reply.
            ReDim size_list(cnt1)
            ' Peek returns -1 at the end of the reply. If the reply has only its first line,
            ' size_list is left with a single empty entry.
            Do While rs.Peek > -1

                ReDim Preserve size_list(cnt1)

                Dim rc1 As String = rs.ReadLine
                Dim sstr1() As String = rc1.Split("&")
                For cnt2 As Integer = 0 To sstr1.Length - 1
                    ' These tests also use substring matching, so a part whose key ends in "h" or
                    ' "w" fills H or W as well.
                    If sstr1(cnt2).IndexOf("h=") > -1 Then
                        size_list(cnt1).H = Fnc_DataIn(sstr1(cnt2))
                    End If
                    If sstr1(cnt2).IndexOf("w=") > -1 Then
                        size_list(cnt1).W = Fnc_DataIn(sstr1(cnt2))
                    End If
                    If sstr1(cnt2).IndexOf("size_name=") > -1 Then
                        size_list(cnt1).name = Fnc_DataIn(sstr1(cnt2))
                    End If
                    If sstr1(cnt2).IndexOf("group=") > -1 Then
                        size_list(cnt1).group = Fnc_DataIn(sstr1(cnt2))
                    End If


                    If sstr1(cnt2).IndexOf("price=") > -1 Then
                        size_list(cnt1).Price = Fnc_DataIn(sstr1(cnt2))
                    End If
                    If sstr1(cnt2).IndexOf("type=") > -1 Then
                        size_list(cnt1).type = Fnc_DataIn(sstr1(cnt2))
                    End If
                    If sstr1(cnt2).IndexOf("maker=") > -1 Then
                        size_list(cnt1).maker = Fnc_DataIn(sstr1(cnt2))
                    End If

                Next
                ' Hiritsu is computed the same way as in size_in: W divided by H, passed to
                ' ToHalfAdjust with 2.
                size_list(cnt1).Hiritsu = ToHalfAdjust(size_list(cnt1).W / size_list(cnt1).H, 2)

                cnt1 = cnt1 + 1
            Loop

            ' 93 / 76 is about 1.2237 before ToHalfAdjust is applied with 2.
            ThumbPict_hiritsu = ToHalfAdjust(93 / 76, 2)
            ' This form is hidden, not closed, and p_001 takes over.
            Me.Hide()
            p_001.Show()
        End If
    End Sub
    ''' <summary>
    ''' Returns the text between the first and second '='. For example, "userno=123" gives "123" and
    ''' "a=b=c" gives "b". A string with no '=' would throw IndexOutOfRangeException, and the
    ''' callers only pass parts already found to contain a key followed by '='.
    ''' </summary>
    Private Function Fnc_DataIn(ByVal str As String) As String

        Dim string_trimed As String = str

        Dim reqDatas() As String = string_trimed.Split("=")

        Return reqDatas(1)

    End Function
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub
End Class
