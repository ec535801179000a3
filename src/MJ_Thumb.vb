' Builds thumbnails, white-padded previews, transparent frame overlays and semi-transparent copies
' with GDI+, saves bitmaps as JPEG, and clips images or moves points for trimming shown in a
' PictureBox. The resize functions share one pattern: compute a scale or ratio from the source
' size, create a new Bitmap, draw through a Graphics that is disposed before returning, and hand
' the new image to the caller, who then owns it. Several functions also dispose or change their
' inputs: TH_Func_MINI disposes its source, TH_hozon disposes the canvas, RTTH_TH_FncCenterthumb
' rotates the caller's image, and TH_TrimHyouji and TH_TrimRect dispose the Graphics they receive.
' Because of this, the order of calls around them matters. The point helpers rotate or scale a
' point about a centre, flipping the y axis to mathematical orientation and back.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Module MJ_Thumb


#Region "MENUてのサムネイル作成"
    '***************************************************************
    'ミニサムネイル作成
    '***************************************************************
    Public Function TH_Func_MINI2(ByVal NW As Integer, ByVal NH As Integer, ByVal Original As String, ByVal Yohaku As Single) As System.Drawing.Image
        Dim newImage As Bitmap = Nothing
        Dim NewImageWT, NewImageHT As Integer

        '上のやつ

        NewImageHT = NH
        ' NW / 2 is a Double, and storing it in an Integer rounds half to even, so NW = 5 gives 2
        ' and NW = 7 gives 4.
        NewImageWT = NW / 2
        ' The arguments go in as (NH, NW/2) in TH_Func_MINI's (NW, NH) slots, so the height is
        ' passed first.
        Dim oldimgO = TH_Func_MINI(NewImageHT, NewImageWT, Original, Yohaku)
        Dim Naname As Boolean
        Dim NewImageW As Integer
        Dim NewImageH As Integer
        ' A tile wider than tall is stacked twice vertically; otherwise it is placed twice side by
        ' side. The output is therefore two identical copies, e.g. a 100x60 tile gives 100x120.
        If oldimgO.Width > oldimgO.Height Then
            NewImageW = oldimgO.Width
            NewImageH = oldimgO.Height * 2
            Naname = True
        Else
            NewImageW = oldimgO.Width * 2
            NewImageH = oldimgO.Height
            Naname = False
        End If

        newImage = Nothing
        newImage = New Bitmap(NewImageW, NewImageH) '新しい画像作成
        Dim gr1 As Graphics
        gr1 = Graphics.FromImage(newImage)
        If Naname = True Then
            '同じやつを重ねる
            gr1.DrawImage(oldimgO, 0, 0, oldimgO.Width, oldimgO.Height)
            gr1.DrawImage(oldimgO, 0, oldimgO.Height, oldimgO.Width, oldimgO.Height)
        Else
            gr1.DrawImage(oldimgO, 0, 0, oldimgO.Width, oldimgO.Height)
            gr1.DrawImage(oldimgO, oldimgO.Width, 0, oldimgO.Width, oldimgO.Height)

        End If
        ' The tile has already been drawn into newImage, so it can be freed here; the caller owns
        ' the returned bitmap.
        oldimgO.Dispose()
        gr1.Dispose()
        Return newImage
    End Function
    ''' <summary>
    ''' The source comes from the file at Original when that is non-empty, otherwise from Makeimg.
    ''' Either way it is disposed at the end, so a Makeimg passed in can't be used afterwards.
    ''' </summary>
    Public Function TH_Func_MINI(ByVal NW As Integer, ByVal NH As Integer, Optional ByVal Original As String = "", Optional ByVal Yohaku As Single = 1, Optional ByRef Makeimg As Drawing.Image = Nothing) As System.Drawing.Image
        Dim newImage As Bitmap
        Dim newTop, newLeft As Integer
        Dim g As System.Drawing.Graphics
        Dim NewImageW, NewImageH As Integer '表示IMG幅高さ
        Dim HIRITU As Double             '比率
        Dim OldImage As Drawing.Image = Nothing                   'オリジナルImage
        Dim OldImageW, OldImageH As Integer '実体高さ幅
        Dim Tateyoko As Boolean '画像が横長の時
        If Original = "" Then
            OldImage = Makeimg
        Else
            OldImage = Image.FromFile(Original)
        End If
        OldImageW = OldImage.Width
        OldImageH = OldImage.Height
        '画像の辺の比率を計算する
        HIRITU = OldImageW / OldImageH
        Tateyoko = True
        If HIRITU < 1 Then
            '比率 1以下の場合
            '比率を反転してから計算を行う
            HIRITU = OldImageH / OldImageW
            Tateyoko = False
        End If

        '表示エリアのサイズを計算（横長）
        newImage = Nothing
        ' Landscape: the canvas is NW x NH, the image width is NW*Yohaku, and the height comes
        ' from the ratio, clamped to NH, then centred. Example NW=200, NH=100, Yohaku=1, source
        ' 300x100: width 200, height 66.67 rounds to 67, top (100-67)/2 = 16.5 rounds to even 16.
        If Tateyoko = True Then
            newImage = New Bitmap(NW, NH) '新しい画像作成
            NewImageW = NW * Yohaku
            NewImageH = NewImageW / HIRITU

            If NewImageH > NH Then
                NewImageH = NH
                NewImageW = NewImageH * HIRITU
            End If
            newLeft = ((NW - NewImageW) / 2)
            newTop = ((NH - NewImageH) / 2)
        Else
            ' Portrait: the canvas is NH wide and NW tall, and the same width-first sizing applies
            ' with the ratio inverted. Example NW=200, NH=100, source 100x300: height 600 exceeds
            ' NH so becomes 100, width 33, left (100-33)/2 rounds to 34, top 50.
            newImage = New Bitmap(NH, NW) '新しい画像作成
            NewImageW = NW * Yohaku
            NewImageH = NewImageW * HIRITU

            If NewImageH > NH Then
                NewImageH = NH
                NewImageW = NewImageH / HIRITU
            End If
            newLeft = ((NH - NewImageW) / 2)
            newTop = ((NW - NewImageH) / 2)
        End If
        'Bitmapオブジェクトにgraphics
        g = System.Drawing.Graphics.FromImage(newImage)

        ' The white fill gives the margins their colour; a new Bitmap would otherwise be
        ' transparent there.
        g.FillRectangle(Brushes.White, 0, 0, newImage.Width, newImage.Height)
        g.DrawImage(OldImage, newLeft, newTop, NewImageW, NewImageH)         '描画
        OldImage.Dispose()
        g.Dispose() '解放
        Return newImage
    End Function
    ''' <summary>
    ''' Fits the image inside W x H keeping its aspect by taking the smaller scale factor, so small
    ''' images are enlarged too. Example 400x300 into 100x100: rates 0.25 and 0.333, rate 0.25,
    ''' result 100x75. The result is only as large as needed, not W x H.
    ''' </summary>
    Public Function TH_FncThumb(ByRef image As Image, ByRef W As Integer, ByRef H As Integer) As Image

        'リサイズ率の計算
        Dim wRate As Double = CDbl(W) / image.Width
        Dim hRate As Double = CDbl(H) / image.Height
        Dim rate As Double = Math.Min(wRate, hRate)
        Dim w2 As Integer = CInt(image.Width * rate)
        Dim h2 As Integer = CInt(image.Height * rate)

        'リサイズの実行
        Dim bmp As New Bitmap(w2, h2)
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.DrawImage(image, 0, 0, w2, h2)
        g.Dispose()

        'Bitmapを返す
        Return bmp
    End Function
    ''' <summary>
    ''' Pads TH_FncThumb's result to exactly w x h on white, centred; the 100x75 example sits at top
    ''' (100-75)/2 = 12.5, which CType rounds to even 12.
    ''' </summary>
    Public Function TH_FncCenterthumb(ByRef image As Image, ByRef w As Integer, ByRef h As Integer) As Image
        Dim image2 As Image, bmp As Bitmap, g As Graphics
        image2 = TH_FncThumb(image, w, h)
        bmp = New Bitmap(w, h)
        g = Graphics.FromImage(bmp)
        g.FillRectangle(Brushes.White, 0, 0, w, h)
        g.DrawImage(image2, CType((w - image2.Width) / 2, Integer), CType((h - image2.Height) / 2, Integer), image2.Width, image2.Height)

        g.Dispose() : image2.Dispose() : image2 = Nothing
        Return bmp
    End Function
    Public Function RTTH_TH_FncCenterthumb(ByRef image As Image, ByRef w As Integer, ByRef h As Integer) As Image
        Dim image2 As Image, bmp As Bitmap, g As Graphics
        ' RotateFlip changes the caller's image in place, turning a portrait source 90 degrees
        ' clockwise so it is fitted as landscape; the caller sees the rotated image afterwards.
        If image.Height > image.Width Then
            image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        End If
        image2 = TH_FncThumb(image, w, h)
        bmp = New Bitmap(w, h)
        g = Graphics.FromImage(bmp)
        g.FillRectangle(Brushes.White, 0, 0, w, h)
        g.DrawImage(image2, CType((w - image2.Width) / 2, Integer), CType((h - image2.Height) / 2, Integer), image2.Width, image2.Height)

        g.Dispose() : image2.Dispose() : image2 = Nothing
        Return bmp
    End Function
    Public Function TH_FncExifThumb(ByRef image As Image, ByRef W As Integer, ByRef H As Integer) As Image

        'リサイズ率の計算
        Dim wRate As Double = CDbl(W) / image.Width
        Dim hRate As Double = CDbl(H) / image.Height
        Dim rate As Double = Math.Min(wRate, hRate)
        Dim w2 As Integer = CInt(image.Width * rate)
        Dim h2 As Integer = CInt(image.Height * rate)

        'リサイズの実行

        Dim bmp As Image = image.GetThumbnailImage(w2, h2, Nothing, IntPtr.Zero)

        'Bitmapを返す
        Return bmp
    End Function
    ''' <summary>
    ''' Draws only a frame, using image for its size, not its pixels. The frame has aspect Hiritu
    ''' and spans the source's full height or full width, whichever keeps it inside. It is centred
    ''' on a NewImageW x NewImageH canvas and shifted by Slaid, and all remaining white becomes
    ''' transparent.
    ''' </summary>
    Public Function TH_FncWaku(ByRef image As Image, ByRef Hiritu As Single, ByVal NewImageW As Integer, ByVal NewImageH As Integer, ByRef PenCol As Color, ByVal PenWide As Integer, ByVal Slaid As Integer) As Image


        '中のイメージの元の縦横比が一定以上（横長)のときはTrue
        Dim g As Graphics
        '高い幅よりも横長の時
        '画像の縦横比
        Dim ZoomHiritu As Boolean
        ' Rounded to two decimals, so a near-square ratio such as 1.004 counts as 1 and takes the
        ' portrait branch.
        Dim NewImageMHI As Double = Math.Round(image.Width / image.Height, 2)
        Dim NewImageHieeteru, NewImageHaba, Top, Left As Integer
        '余白０の時は等倍する
        If NewImageW = 0 And NewImageH = 0 Then
            NewImageW = image.Width
            NewImageH = image.Height
        End If
        If NewImageMHI > 1 Then
            ZoomHiritu = True
            ' Example: source 400x200 with zero canvas size and Hiritu 1.5: the ratio is 2, so the
            ' frame takes height 200 and width 300, with Left = (400-300)\2 = 50 and Top = 0. A
            ' Hiritu above 2 would instead keep width 400 and shrink the height.
            If Hiritu <= NewImageMHI Then
                '元画像の縦に合わせる
                NewImageHieeteru = image.Height
                NewImageHaba = image.Height * Hiritu
                Top = Slaid + (NewImageH - NewImageHieeteru) \ 2       '高さをあわせる（元サイズの比率を維持するため）
                Left = Slaid + (NewImageW - NewImageHaba) \ 2       '画像のX座標の算出
            Else
                NewImageHaba = image.Width
                NewImageHieeteru = Math.Round(image.Width / Hiritu)
                '枠基準で幅を合わせる。
                Left = Slaid + (NewImageW - NewImageHaba) \ 2       '画像のX座標の算出
                Top = Slaid + (NewImageH - NewImageHieeteru) \ 2 'Y

            End If

        Else
            ZoomHiritu = False
            '高さよりも幅の大きいとき
            NewImageMHI = Math.Round(image.Height / image.Width, 2) '比率

            If Hiritu <= NewImageMHI Then
                NewImageHaba = image.Width
                NewImageHieeteru = image.Width * Hiritu
                Left = Slaid + (NewImageW - NewImageHaba) \ 2       '画像のX座標の算出
                Top = Slaid + (NewImageH - NewImageHieeteru) \ 2       '画像のY座標の算出
            Else
                NewImageHieeteru = image.Height
                NewImageHaba = Math.Round(image.Height / Hiritu)
                Top = Slaid + (NewImageH - NewImageHieeteru) \ 2       '高さをあわせる（元サイズの比率を維持するため）

                Left = Slaid + (NewImageW - NewImageHaba) \ 2       '画像のX座標の算出

            End If
        End If
        Dim newImage2 As New Bitmap(NewImageW, NewImageH)

        g = Graphics.FromImage(newImage2)

        Dim pen As New Pen(PenCol, PenWide)
        g.FillRectangle(Brushes.White, 0, 0, NewImageW, NewImageH)
        ' Width and height are reduced by PenWide \ 2, e.g. 299x199 for a 300x200 frame with a
        ' 2-pixel pen.
        g.DrawRectangle(pen, Left, Top, NewImageHaba - PenWide \ 2, NewImageHieeteru - PenWide \ 2)
        g.Dispose()
        pen.Dispose()
        ' MakeTransparent works on a copy and turns every white pixel transparent, the fill
        ' included, so only the frame remains when the result is overlaid; a white PenCol would
        ' vanish too.
        Dim NewBimage As New Bitmap(newImage2)
        NewBimage.MakeTransparent(Color.White)
        newImage2.Dispose()
        Return NewBimage
    End Function
    Public Function TH_FncWakuA(ByRef w As Integer, ByRef h As Integer, ByRef Hiritu As Single, ByVal NewImageW As Integer, ByVal NewImageH As Integer, ByRef PenCol As Color, ByVal PenWide As Integer, ByVal Slaid As Integer) As Image
        ' The blank bitmap only supplies w x h to TH_FncWaku and is disposed once the frame
        ' exists.
        Dim b As New Bitmap(w, h)
        Dim img As Image = TH_FncWaku(b, Hiritu, NewImageW, NewImageH, PenCol, PenWide, Slaid)
        b.Dispose()
        Return img
    End Function
    ''' <summary>
    ''' Like TH_FncWaku, but the frame fills IMG's own size, and the source ratio is taken from
    ''' IMG_Hiristu rather than measured. Example: IMG 400x300 with IMG_Hiristu 1.33 and
    ''' Waku_Hiritsu 1 gives height 300, width 300, Left 50.
    ''' </summary>
    Public Function TH_FncWakuB(ByRef IMG As Image, ByRef IMG_Hiristu As Single, ByRef Waku_Hiritsu As Single, ByRef PenCol As Color, Optional ByVal PenWide As Integer = 2, Optional ByVal Slaid As Integer = 0) As Image
        'リサイズの設定値でサークル。
        '空白値を作らないリサイズをする。
        Dim b As New Bitmap(IMG.Width, IMG.Height)
        Dim g As Graphics
        '高い幅よりも横長の時
        Dim PER_IMGHIRITSU As Single = IMG_Hiristu '元画像の比率
        Dim NewWakuHiritu As Single = Waku_Hiritsu '新品の比率

        Dim Top, Left, H, W As Integer
        Left = 0
        Top = 0
        ' There are four cases: the frame spans the full height or full width of b, chosen by
        ' orientation and by which ratio is larger, and is then centred along the other axis.
        If IMG.Width >= IMG.Height Then
            '横長の時
            If PER_IMGHIRITSU > NewWakuHiritu Then
                '実行結果では切れない
                H = b.Height
                W = H * NewWakuHiritu '横長カクネイセット用のため
                Left += (b.Width - W) \ 2
            Else
                '実行結果ではきれる
                W = b.Width
                H = W / NewWakuHiritu
                Top += (b.Height - H) \ 2 '縦長かくにんよう
            End If

        Else
            '縦長の時

            If PER_IMGHIRITSU > NewWakuHiritu Then
                '実行結果では切れない
                W = b.Width
                H = W * NewWakuHiritu '横長カクネイセット用のため
                Top += (b.Height - H) \ 2
            Else
                '実行結果ではきれる
                H = b.Height
                W = H / NewWakuHiritu
                Left += (b.Width - W) \ 2
            End If

        End If
        '画像挿入の処理
        g = Graphics.FromImage(b)

        Dim pen As New Pen(PenCol, PenWide)
        g.FillRectangle(Brushes.White, 0, 0, b.Width, b.Height)

        ' The origin is moved in by PenWide \ 2 on both axes while the size shrinks by the same
        ' amount.
        g.DrawRectangle(pen, Left + PenWide \ 2, Top + PenWide \ 2, W - PenWide \ 2, H - PenWide \ 2)
        g.Dispose()
        pen.Dispose()

        '白を透明色にする。
        b.MakeTransparent(Color.White)
        Return b
    End Function
    ''' <summary>
    ''' Saves as JPEG at quality MJ_pram.QR, creating the folder and removing an existing file
    ''' first. Unlike TH_hozon, failures are shown in a message box instead of thrown, and canvas
    ''' stays open for the caller.
    ''' </summary>
    Public Sub TH_hozon_ImageNonDespose(ByRef canvas As System.Drawing.Bitmap, ByVal FN As String)

        Dim ImgEncoder = FncGetEncoderInfo("image/jpeg")
        'Encoderプロパティを設定
        Dim myEncoder As System.Drawing.Imaging.Encoder = System.Drawing.Imaging.Encoder.Quality
        'パラメータを作成
        Dim myEncoderParameters As New EncoderParameters(1) '仮１
        Dim myEncParams1 As New EncoderParameter(myEncoder, MJ_pram.QR)
        myEncoderParameters.Param(0) = myEncParams1
        If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(FN)) = False Then
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(FN))
        End If
        If My.Computer.FileSystem.FileExists(FN) = True Then

            Try
                My.Computer.FileSystem.DeleteFile(FN)
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
            ' The half-second wait runs whether or not the delete succeeded.
            System.Threading.Thread.Sleep(500) '体止処ヲ入れんと不可かも
        End If

        Try
            canvas.Save(FN, ImgEncoder, myEncoderParameters)

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        myEncoderParameters.Dispose()
        myEncParams1.Dispose()
    End Sub
    ''' <summary>
    ''' Same save as TH_hozon_ImageNonDespose, but exceptions from the delete or save reach the
    ''' caller. After a successful save the canvas is disposed, so it must not be used after this
    ''' call.
    ''' </summary>
    Public Sub TH_hozon(ByRef canvas As System.Drawing.Bitmap, ByVal FN As String)

        Dim ImgEncoder = FncGetEncoderInfo("image/jpeg")
        'Encoderプロパティを設定
        Dim myEncoder As System.Drawing.Imaging.Encoder = System.Drawing.Imaging.Encoder.Quality
        'パラメータを作成
        Dim myEncoderParameters As New EncoderParameters(1) '仮１
        Dim myEncParams1 As New EncoderParameter(myEncoder, MJ_pram.QR)
        myEncoderParameters.Param(0) = myEncParams1
        If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(FN)) = False Then
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(FN))
        End If
        If My.Computer.FileSystem.FileExists(FN) = True Then
            My.Computer.FileSystem.DeleteFile(FN)
        End If


        ' GetFullPath gives GDI+ the path as the file functions above see it (\ under Mono).
        canvas.Save(System.IO.Path.GetFullPath(FN), ImgEncoder, myEncoderParameters)


        canvas.Dispose()
        myEncoderParameters.Dispose()
        myEncParams1.Dispose()

    End Sub
    ''' <summary>
    ''' Searches the installed GDI+ encoders in order by exact MIME string and returns Nothing when
    ''' none matches.
    ''' </summary>
    Public Function FncGetEncoderInfo(ByVal m As String) As ImageCodecInfo
        Dim j As Integer
        Dim encoders As ImageCodecInfo()
        encoders = ImageCodecInfo.GetImageEncoders()
        For j = 0 To encoders.Length - 1
            If encoders(j).MimeType = m Then
                Return encoders(j)
            End If
        Next j
        Return Nothing
    End Function
    ''' <summary>
    ''' Copies Img onto a new W x H bitmap with each pixel's alpha multiplied by Alph and colours
    ''' unchanged; e.g. Alph 0.5 turns opaque alpha 255 into about 128. Img is drawn at its own
    ''' size, not scaled, so parts beyond W x H are cut off and uncovered area stays transparent.
    ''' </summary>
    Public Function TH_HarfClear(ByRef Img As Image, ByRef W As Integer, ByRef H As Integer, ByRef Alph As Single) As Image
        Dim out As New Bitmap(W, H)
        Dim g As Graphics = Graphics.FromImage(out)

        Dim ImgAtr As New ImageAttributes ' ImageAttributes
        Dim matrix As New ColorMatrix() ' 描画するマトリックス作成
        ' ・・・・本来は一度作ったマトリックスを何度も使いますが
        ' ・・・今回は何度もマトリックスを作るように実装してます
        '今回はRGB値は変化させずアルファ値のみ変化させる
        matrix.Matrix00 = 1.0F
        matrix.Matrix11 = 1.0F
        matrix.Matrix22 = 1.0F
        matrix.Matrix33 = Alph   ' アルファ値を操作
        matrix.Matrix44 = 1.0F
        ImgAtr.SetColorMatrix(matrix) ' 描画マトリックス設定
        g.DrawImage(Img, New Rectangle(0, 0, Img.Width, Img.Height), _
          0, 0, Img.Width, Img.Height, GraphicsUnit.Pixel, ImgAtr)
        g.Dispose()
        ImgAtr.Dispose()
        Return out
    End Function
#End Region

#Region "トリミングの実体化"
    '***************************************************************
    ' 関数：TH_AutoGraphics
    ' 機能：イメージ描画用のグラフィックスオブジェクトを取得する
    ' 引数：PBX - PictureBoxPBX
    ' 戻値：グラフィックスオブジェクト
    ' 備考：Image要素は毎回作り直す
    '***************************************************************
    Public Function TH_AutoGraphics(ByRef PBX As PictureBox) As Graphics
        ' The PictureBox's image is always disposed and replaced with a blank bitmap matching the
        ' client area, so the If below always creates one. The caller must dispose the returned
        ' Graphics.
        If PBX.Image IsNot Nothing Then
            PBX.Image.Dispose()
            PBX.Image = Nothing
        End If
        'イメージ要素が設定されていなければ作成
        If PBX.Image Is Nothing Then
            PBX.Image = New Bitmap(PBX.ClientRectangle.Width, PBX.ClientRectangle.Height)
        End If

        'グラフィックスオブジェクトを返す
        Return Graphics.FromImage(PBX.Image)
    End Function

    '***************************************************************
    ' 関数：TH_TrimHyouji
    ' 機能：イメージ表示データを抽出してクリップ
    ' 引数：img               - 元画像
    '       g                 - グラフィックスオブジェクト
    '       destinationPoints - 切り抜く多角形の頂点
    '***************************************************************
    Public Sub TH_TrimHyouji(ByRef img As Image, ByRef g As Graphics, ByRef destinationPoints As Point())

        ' Only pixels inside the polygon are drawn, at the image's own size from the top-left
        ' corner. The Graphics passed in is disposed here, so callers can't draw with it
        ' afterwards.
        Dim path As New GraphicsPath
        'パス作成
        path.AddPolygon(destinationPoints)

        Dim rgn As New Region(path)
        'クリッピング領域設定
        g.Clip = rgn

        'イメージを表示
        g.DrawImage(img, 0, 0)

        path.Dispose()
        rgn.Dispose()
        g.Dispose()

    End Sub

    Public Sub TH_IDO(ByRef Fileimage As Image, ByRef NRECT As Point(), ByRef PBX As PictureBox)
        ' Clears the PictureBox canvas, then draws Fileimage clipped to polygon NRECT onto it.
        Dim g As Graphics = TH_AutoGraphics(PBX)
        TH_TrimHyouji(Fileimage, g, NRECT)
        g.Dispose()
    End Sub


    ''' <summary>
    ''' Rectangle version of TH_TrimHyouji; it also disposes the Graphics it receives.
    ''' </summary>
    Public Sub TH_TrimRect(ByRef img As Image, ByRef g As Graphics, ByRef rect As RectangleF)
        Dim path As System.Drawing.Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath
        'パス作成
        path.AddRectangle(rect)

        Dim rgn As System.Drawing.Region = New Region(path)
        'クリッピング領域設定
        g.Clip = rgn

        'イメージを表示
        g.DrawImage(img, 0, 0)

        path.Dispose()
        rgn.Dispose()
        g.Dispose()
    End Sub

    ''******************************************************************************************************************************@@@
    '円上の点考え方
    '座標を移動する。考え方
    'まず、普通の位置を設定し次に0をもとめその位置を再設定する。
    ''******************************************************************************************************************************@@@

    Private Function TH_R(ByRef angle As Single) As Single
        ' Equals 360 / angle, e.g. 90 gives 4 and 120 gives 3.
        Return 3600 / angle * 0.1
        'Rは頂点の角度
    End Function
    Public Function TH_CenterPoint(ByRef p As Point()) As Point
        ' Coordinates are summed as Single, and the mean is rounded to Integer by Point; e.g.
        ' (0,0), (3,0), (3,3) give (2,1).
        Dim x, y As Single
        For i As Integer = 0 To p.Length - 1
            x += p(i).X
            y += p(i).Y
        Next
        x /= p.Length
        y /= p.Length
        Return New Point(x, y)
    End Function

    Private Function TH_NaikakunoWa(ByRef Angle As Single) As Single
        ' With n = 360 / Angle this is 180(n-2)/n, which simplifies to 180 - Angle; Angle 90 gives
        ' n = 4 and 90, while Angle 60 gives n = 6 and 120.
        Return 180 * (TH_R(Angle) - 2) / (TH_R(Angle) - 0)
        '内角の和
    End Function
    ''' <summary>
    ''' あるポイントを円上に移動する
    ''' </summary>
    ''' <param name="CP">中心点の定義</param>
    ''' <param name="IP">移動するポイント</param>
    ''' <param name="R">移動する角度</param>
    ''' <returns>移動後のポイント</returns>
    Public Function TH_PointIdoR(ByVal CP As Point, ByVal IP As Point, ByVal R As Single) As Point
        ' Zero returns the point unchanged and also keeps TH_R from dividing by zero.
        If R = 0 Then
            Return IP
        End If
        Dim x, y As Single
        Dim ax, ay As Single
        ' The y offset is negated so the rotation works with y pointing up; it is negated back
        ' when y is computed.
        ax = IP.X - CP.X
        ay = -(IP.Y - CP.Y)
        ' Because th becomes 180 - R degrees, the -cos and -sin terms below reduce to an ordinary
        ' rotation by R, counter-clockwise as seen on screen. Example CP (0,0), IP (10,0), R = 90:
        ' result (0,-10), straight up.
        R = TH_NaikakunoWa(R)
        Dim th As Double = Fnc_Chenged_Angle(R) 'c.angleに用いるにはラジアンへの変換が必要
        '座標の計算
        x = -Math.Cos(th) * ax + -Math.Sin(th) * ay + CP.X
        y = -(Math.Sin(th) * ax + -Math.Cos(th) * ay - CP.Y)
        Return New Point(x, y)
    End Function
    Private Function Fnc_Chenged_Angle(ByVal Angle As Double) As Double
        Return Angle * Math.PI / 180
    End Function
    ''' <summary>
    ''' Scales IP's distance from CP by factor I; the two y sign flips cancel. Example CP (10,10),
    ''' IP (20,14), I = 2 gives (30,18).
    ''' </summary>
    Public Function TH_Point_kakudai(ByVal CP As Point, ByVal IP As Point, ByVal I As Single) As Point
        Dim x, y As Single
        Dim ax, ay As Single
        ax = IP.X - CP.X
        ay = -(IP.Y - CP.Y)
        '座標の計算
        x = (ax * I) + CP.X
        y = -(ay * I - CP.Y)
        Return New Point(x, y)
    End Function

#End Region




End Module
