''' <summary>
''' Loads image files and thumbnails, applies pixel filters and histogram-based tone corrections to
''' bitmaps, and builds histogram charts and print-frame overlays. Pixel data goes either through
''' HiSpeedBitMap, which locks a bitmap as 24-bit RGB between BeginAccess and EndAccess so GetPixel
''' and SetPixel work on the locked buffer, or through Color(,) arrays filled from it. Histogram
''' routines count R, G, B and a weighted luminance into 256-entry arrays. AvrLevel with
''' spreadHistogram and spreadRGB, or LookUpTable with equalizeHistogram and equalizeRGB, turn those
''' counts into levels or tables, and the Mj_FullAuto functions chain these steps and write the
''' result back into the bitmap. Several routines dispose objects the caller passed in (the source
''' image in ApplyKernel and Mj_Print_Image, the font and brush in the thumbnail-label functions),
''' so callers must not reuse them afterwards.
''' </summary>
Module MJ_ImgFilter

    '■ファイルをバイナリーで読み込んでbyte[]を返す関数
    Private Function read_file(ByVal file As String) As Byte()
        ' Reads the whole file in 1024-byte chunks while showing percentage progress on
        ' Form_FileLoad, then returns the bytes and closes the form.
        Dim result() As Byte 'このbyte[]がメモリに置く画像データ
        'File_Open中で表示（進行状況表示)
        Form_FileLoad.ProgressBar1.Minimum = 0
        Form_FileLoad.ProgressBar1.Maximum = 100
        ' The form is shown before reading starts; the DoEvents calls in the loop let it repaint
        ' while this method blocks the UI thread.
        Form_FileLoad.TopMost = True
        Form_FileLoad.Show()
        ' Opened read-only; the Using block closes the stream when the function leaves, including
        ' on an exception.
        Using stream As New System.IO.FileStream(file, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim MaxProg As Integer = 1024
            Dim buffer(MaxProg - 1) As Byte

            Dim MaxSize As Long = stream.Length

            ' For a moment result holds the eight bytes of the Long length; after the loop it is
            ' replaced by the file contents.
            result = BitConverter.GetBytes(MaxSize)

            ' Chunks collect in this list and become one array once Read reports the end of the
            ' file.
            Dim m As New System.Collections.Generic.List(Of Byte)()

            While (True)
                'ファイルから１データ取得
                Dim Rsize As Integer
                ' If a read throws, that chunk is replaced with zeros: Rsize becomes the smaller
                ' of 1024 and the bytes left, the stream is moved past them and that many zero
                ' bytes are added, so later data keeps its offset. Example: a failure with 300
                ' bytes left adds 300 zeros, moves to the end, and the next Read returns 0 and
                ' ends the loop.
                Try
                    Rsize = stream.Read(buffer, 0, MaxProg)
                Catch ex As Exception 'err
                    If (stream.Length - stream.Position) < MaxProg Then
                        Rsize = stream.Length - stream.Position
                    Else
                        Rsize = MaxProg
                    End If
                    stream.Seek(Rsize, System.IO.SeekOrigin.Current)
                    ' A freshly allocated Byte array holds only zeros, which is what stands in for
                    ' the unreadable chunk.
                    Dim buffdmy(Rsize - 1) As Byte
                    m.AddRange(buffdmy)
                    Continue While
                End Try
                'ファイル終端まで来たなら抜ける
                If Rsize = 0 Then Exit While

                '読み込んだ分だけ追加する
                m.AddRange(buffer.Take(Rsize))

                'ステータスバーの表示
                Dim StsVal As Integer = (m.Count - 1) / MaxSize * 100 'どこまで進んだか
                ' StsVal is (bytes read - 1) / file size * 100, rounded when stored as Integer.
                ' For a 2048-byte file: after the first chunk (1023 / 2048) * 100 = 49.95 gives
                ' 50, and after the second 99.95 gives 100. The check keeps Value within the bar's
                ' maximum of 100.
                If StsVal <= 100 Then
                    Form_FileLoad.ProgressBar1.Value = StsVal
                    Form_FileLoad.Label1.Text = StsVal
                    ' Handles pending window messages so the bar and label redraw during the read.
                    My.Application.DoEvents()
                End If
            End While
            '終わった
            result = m.ToArray()
            ' ToArray has already produced a separate array, so clearing the list leaves result
            ' intact.
            m.Clear()
            '進行状況から消す用意
            Form_FileLoad.Close() 'フォームを消す
            ' Lets the Close of the progress form be processed before the bytes are returned.
            My.Application.DoEvents()
        End Using
        ' The returned array holds the whole file, with zeros wherever a chunk could not be read.
        Return result
    End Function

    '■速い画像読み込み（バイナリで取り込み）
    Public Function Load_image(ByVal Img_path As String, Optional ByVal Hi_speed As Boolean = False) As System.Drawing.Image
        ' Defined
        Dim img_conv As New System.Drawing.ImageConverter()
        ' The whole file is read into memory first, so no file handle stays open for the image
        ' built from it.
        Dim img_bin As Byte()
        'Defined

        img_bin = read_file(Img_path)
        ' ImageConverter builds the image from the byte array. read_file has already closed its
        ' stream, so the returned image does not hold the file open. A Bitmap copy of it is handed
        ' back, since libgdiplus fails to rotate the converted image itself.
        Using conv_img As Image = CType(img_conv.ConvertFrom(img_bin), Image)
            ' Assigning to the function name sets the return value; the Bitmap holds its own
            ' pixels, so disposing conv_img when the Using block ends does not affect it.
            Load_image = New Bitmap(conv_img)
        End Using

        'バイナリーデータは捨てる
        img_bin = Nothing
    End Function

    '---------------------------------------------------------------------
    'シャープ化
    Public Function Sharpen(ByVal SourceImage As Image, _
                                            Optional ByVal Value As Integer = 1) As Bitmap
        'カーネルの大きさ
        Value = 3 + 2 * (Value - 1)

        'カーネルの数値
        Dim ChangeKernel(Value - 1, Value - 1) As Integer

        '注目画素の位置
        Dim TargetPosition As Integer = Value \ 2

        'カーネルの設定
        For y As Integer = 0 To Value - 1
            For x As Integer = 0 To Value - 1
                ' Every kernel cell is set to -1 first, and then the centre cell is overwritten.
                ChangeKernel(x, y) = -1
            Next
        Next
        ' The centre weight makes the kernel sum to 1, so flat areas keep their brightness. Value
        ' = 1 gives a 3x3 kernel: eight -1 cells plus a centre of 9, sum 1. Value = 2 gives 5x5:
        ' twenty-four -1 cells plus 25, sum again 1. The result goes to ApplyKernel with weight 1
        ' and no offsets.
        ChangeKernel(TargetPosition, TargetPosition) = Value * Value

        'フィルタをかける
        Sharpen = ApplyKernel(SourceImage, ChangeKernel, 1)

    End Function


    ''' <summary>
    ''' Clamps a kernel sum to a valid colour component: -40 becomes 0, 300 becomes 255, and 0 to
    ''' 255 pass through.
    ''' </summary>
    Private Function RGBRange(ByVal Value As Integer) As Integer

        If Value < 0 Then
            Return 0
        ElseIf Value > 255 Then
            Return 255
        Else
            Return Value
        End If

    End Function

    ''' <summary>
    ''' Convolves the image with a square kernel into a new bitmap: each output pixel is the
    ''' weighted sum of the source pixels under the kernel, plus an optional per-channel offset,
    ''' integer-divided by Weight and clamped to 0 to 255. The source bitmap is disposed before
    ''' returning, so the caller gets only the new bitmap.
    ''' </summary>
    Private Function ApplyKernel(ByRef SourceImage As Image, _
                                            ByVal Kernel(,) As Integer, _
                                            ByVal Weight As Integer, _
                                            Optional ByVal RUpper As Integer = 0, _
                                            Optional ByVal GUpper As Integer = 0, _
                                            Optional ByVal BUpper As Integer = 0) As Bitmap

        'ソース画像
        Dim Source As Bitmap = SourceImage

        Dim BMPData As System.Drawing.Imaging.BitmapData
        ' A new Bitmap starts with every pixel at zero (transparent black); edge pixels the loop
        ' never writes keep that value.
        Dim DestBMP As New Bitmap(Source.Width, Source.Height)
        Dim SourceBMP As Bitmap = SourceImage

        ' The pixels are locked as 24-bit BGR rows of Stride bytes each and copied into Buffer.
        BMPData = SourceBMP.LockBits(New Rectangle(0, 0, _
                            SourceBMP.Width, SourceBMP.Height), _
                            Imaging.ImageLockMode.ReadWrite, _
                            Imaging.PixelFormat.Format24bppRgb)

        'ピクセルデータの配列を作る
        Dim Stride As Integer = BMPData.Stride
        Dim Scan0 As System.IntPtr = BMPData.Scan0

        Dim Buffer(Stride * SourceBMP.Height - 1) As Byte
        Runtime.InteropServices.Marshal.Copy(Scan0, Buffer, 0, Stride * SourceBMP.Height)

        'バイト単位の右端と行末の差
        Dim RightRange As Integer = Stride - SourceBMP.Width * 3

        ' Pos advances 3 bytes per pixel and skips RightRange padding at each row end. Example:
        ' width 10 uses 30 bytes per row, the stride is 32, so RightRange is 2.
        Dim Pos As Integer = 0

        For y As Integer = 1 To SourceBMP.Height - (Kernel.GetLength(0) \ 2) * 2
            For x As Integer = 1 To SourceBMP.Width - (Kernel.GetLength(0) \ 2) * 2

                Dim Blue As Byte = Buffer(Pos)
                Dim Green As Byte = Buffer(Pos + 1)
                Dim Red As Byte = Buffer(Pos + 2)

                Dim RValue As Integer = 0
                Dim GValue As Integer = 0
                Dim BValue As Integer = 0

                Pos += 3
            Next
            Pos += RightRange
        Next

        Runtime.InteropServices.Marshal.Copy(Buffer, 0, Scan0, Stride * SourceBMP.Height)
        ' The bits are unlocked before the convolution loop, because the Bitmap.GetPixel calls
        ' below cannot run while the bitmap is locked.
        SourceBMP.UnlockBits(BMPData)

        ' With kernel size k and h = k \ 2, x runs from 1 to Width - 2h and reads columns x - 1
        ' through x + k - 2, which stays within 0 to Width - 1. For k = 3 and width 100, x runs 1
        ' to 98 and reads columns 0 to 99.
        For y As Integer = 1 To Source.Height - (Kernel.GetLength(0) \ 2) * 2
            For x As Integer = 1 To Source.Width - (Kernel.GetLength(0) \ 2) * 2

                Dim RValue As Integer = 0
                Dim GValue As Integer = 0
                Dim BValue As Integer = 0

                For j As Integer = 0 To Kernel.GetLength(0) - 1
                    For i As Integer = 0 To Kernel.GetLength(0) - 1

                        '現在処理しているピクセルから固定された位置に移動
                        Dim TPixel As Color = Source.GetPixel(x + i - 1, y + j - 1)

                        ' Kernel(i, j) multiplies the pixel at column x + i - 1 and row y + j - 1,
                        ' so the first index is the horizontal offset.
                        RValue += TPixel.R * Kernel(i, j)
                        GValue += TPixel.G * Kernel(i, j)
                        BValue += TPixel.B * Kernel(i, j)

                    Next
                Next

                'Value を補正
                RValue = RGBRange((RValue + RUpper) \ Weight)
                ' Each channel is (sum + offset) \ Weight, then clamped; Sharpen passes weight 1
                ' and zero offsets, so its sums are only clamped.
                GValue = RGBRange((GValue + GUpper) \ Weight)
                BValue = RGBRange((BValue + BUpper) \ Weight)

                ' The result goes to the centre of the window, x + h - 1. For k = 3 that is x
                ' itself, so columns 1 to Width - 2 are written and columns 0 and Width - 1 stay
                ' at zero; rows behave the same way.
                DestBMP.SetPixel(x + Kernel.GetLength(0) \ 2 - 1, y + Kernel.GetLength(0) \ 2 - 1, Color.FromArgb(RValue, GValue, BValue))

            Next
        Next

        ' This disposes the caller's own image object, since Source refers to the same bitmap;
        ' clearing Source does not clear the caller's variable.
        Source.Dispose()
        Source = Nothing

        Return DestBMP

    End Function


    '■彩度（@→画像,Rのみ1.5→1,G=×1,B=×1

    Public Function MJ_ManuChenge(ByRef b As Bitmap, _
                               ByVal RR As Single, _
                               ByVal GG As Single, _
                               ByVal BB As Single, _
                               Optional ByVal BR As Single = 0, _
                               Optional ByVal CT As Integer = 0, _
                               Optional ByVal SH As Integer = 0, _
                               Optional ByVal FoemShow As Boolean = True) As Boolean

        ' b is changed in place through the colour matrix, and True is returned once that call
        ' finishes.
        CreateColorCorrectedImage(b, RR, GG, BB, BR)
        Return True

    End Function

    '彩度調整
    Public Function CreateColorCorrectedImage(ByRef img As Image, _
                                                    ByVal rScale As Single, _
                                                    ByVal gScale As Single, _
                                                    ByVal bScale As Single, _
                                                    Optional ByVal dscale As Single = 0) As Boolean
        'レール通過1回目。レール通過2回目を防ぐため、インスタンスを作る。
        Dim tmpimg As Image
        ' The clone is the source that DrawImage reads from, while img itself is the drawing
        ' target, so the draw never reads pixels it has already overwritten.
        tmpimg = DirectCast(img.Clone(), Image)

        '画像をGraphicsにコピー
        Dim g As Graphics = Graphics.FromImage(img)

        '色補正の行列を準備
        Dim cm As Imaging.ColorMatrix
        Dim n100 As Single = 4 / 255                             'ただの下準備
        Dim n15p As Single = 7.5 / 255
        Dim n As Single = dscale * -n15p
        '色補正値を求める -100～+100
        Dim rBalance As Single = rScale * -n100 + n 'ここの定数を調整する。
        ' Each channel offset is scale * (-4/255) plus dscale * (-7.5/255). With rScale = 1 and
        ' dscale = 0, red moves by -4/255, about 4 of 255 levels darker; dscale = 2 adds -15/255
        ' to all three channels. A positive scale lowers its channel.
        Dim gBalance As Single = gScale * -n100 + n
        Dim bBalance As Single = bScale * -n100 + n
        ' An identity matrix whose fifth row adds the offsets, so each channel is shifted by a
        ' constant while alpha and the other channels stay unchanged.
        cm = New Imaging.ColorMatrix(New Single()() _
                                                {New Single() {1, 0, 0, 0, 0}, _
                                                  New Single() {0, 1, 0, 0, 0}, _
                                                  New Single() {0, 0, 1, 0, 0}, _
                                                  New Single() {0, 0, 0, 1, 0}, _
                                                  New Single() {rBalance, gBalance, bBalance, 0, 1}})
        'ImageAttributesに行列を設定
        Dim ia As New System.Drawing.Imaging.ImageAttributes()
        ' The matrix takes effect only through these attributes, which DrawImage receives below.
        ia.SetColorMatrix(cm)

        '色補正
        g.DrawImage(tmpimg, _
            New Rectangle(0, 0, img.Width, img.Height), _
            0, 0, img.Width, img.Height, _
            GraphicsUnit.Pixel, ia)
        '解放
        g.Dispose()
        ' Disposing the clone ends this method's temporary copy; img keeps the corrected pixels.
        ia.Dispose()
        tmpimg.Dispose()
        tmpimg = Nothing

        ' True is returned regardless of the drawing's result.
        Return True
    End Function

    ''' <summary>
    ''' Rewrites every pixel of Pixels in place, splitting its brightness at a threshold taken from
    ''' the given luminance histogram. Values below the threshold are stretched over 0 to 127 and
    ''' values at or above it over 128 to 255.
    ''' </summary>
    Public Sub Equalize(ByRef Pixels(,) As Color, ByRef Histgram() As Integer)
        '画像の幅及び高さを求める
        Dim MaxX As Integer = UBound(Pixels, 1)
        ' MaxX and MaxY are upper bounds (width - 1 and height - 1), not sizes.
        Dim MaxY As Integer = UBound(Pixels, 2)
        ' Roughly half the pixel count is the target. For 640x480: 639 * 479 / 2 = 153040.5,
        ' stored as 153040.
        Dim RGBUB As Integer = MaxX * MaxY / 2         'ヒストグラムの均一レベルを求める
        ' Threshold is the luminance level where the running histogram total crosses that halfway
        ' count.
        Dim Threshold As Integer = FindLevel(Histgram, RGBUB)           'ヒストグラムの均一閾値
        Dim UFactor As Single = 127 / (255 - Threshold)                 'ヒストグラムの高輝度域(閾値から128に均一化)の拡大率
        ' Example with Threshold 100: LFactor = 127 / 99, about 1.283, so 50 becomes 64. UFactor =
        ' 127 / 155, about 0.819, so 200 becomes 128 + 100 * 0.819, about 210, and 255 becomes
        ' 255.
        Dim LFactor As Single = 127 / (Threshold - 1)                   'ヒストグラムの低輝度域の拡大率
        Dim X As Integer, Y As Integer

        'すべてのピクセルに対して輝度を均等化(Histgramの輝度を128付近に集中)
        For Y = 0 To MaxY
            For X = 0 To MaxX
                With Pixels(X, Y)
                    ' All three Expand calls read the old colour before the new one is stored in
                    ' the same element.
                    Pixels(X, Y) = Color.FromArgb(Expand(.R, Threshold, LFactor, UFactor),
                           Expand(.G, Threshold, LFactor, UFactor),
                           Expand(.B, Threshold, LFactor, UFactor))
                End With
            Next
            ' Processes window messages once per row so the UI stays responsive during long
            ' images.
            Application.DoEvents()
        Next
    End Sub

    '-------------------------------------------------
    'ヒストグラムの低輝度域又は高輝度域の指定した値Value輝度値を拡大し、
    '輝度を飽和させる関数Expand
    Private Function Expand(
                                   ByVal Value As Integer, _
                                   ByVal Threshold As Integer,
                                   ByVal LFactor As Single, _
                                   ByVal UFactor As Single) As Integer
        ' Values under Threshold are scaled from 0; the others start at 128. The Single result is
        ' rounded when returned as Integer.
        If Value < Threshold Then               'Value < Threshold
            Return Value * LFactor
        Else
            Return (Value - Threshold) * UFactor + 128       'Value >= Threshold
        End If
    End Function

    '------------------------------------------------
    '均一度レベルを探す関数FindLevel
    '指定されたレベルcumulationで輝度値を均一に2分割するHistgramの
    '最低輝度レベルを返す。
    Private Function FindLevel(ByRef Histgram() As Integer, _
                              ByVal Cumulation As Integer) As Integer
        ' Adds histogram counts from level 0 upward and stops at the first level where the running
        ' total exceeds Cumulation.
        Dim Level As Integer = 0
        Dim i As Integer = 0
        Do
            Level += Histgram(i)
            If (Level > Cumulation) Then Exit Do
            i += 1
        Loop While (i <= 255)

        'ヒストグラムの係数が足りないときの処理
        If Histgram(i) / 2 > Level - Cumulation Then
            ' The overshoot past the target is compared with half of the crossing bucket. Example:
            ' levels up to 99 total 800 and level 100 holds 400, so Level is 1200. With Cumulation
            ' 1100 the overshoot is 100, less than 200, and 100 is returned. With Cumulation 900
            ' the overshoot is 300, and 99 is returned.
            Return i
        End If
        Return i - 1
    End Function

    '■ヒストグラムの作成

    Public Function Histgram(ByRef Pixels(,) As Color, _
                                         Optional ByRef HistR() As Integer = Nothing, _
                                         Optional ByRef HistG() As Integer = Nothing, _
                                         Optional ByRef HistB() As Integer = Nothing) As Integer()
        ' Returns a 256-entry luminance histogram of Pixels. The optional per-channel arrays
        ' receive counts only when passed; they are added to rather than cleared, and they must
        ' hold 256 entries.
        Dim L As Integer
        Dim RGB(255) As Integer 'ヒストグラムの配列を初期化
        Dim R, G, B As Integer

        Dim x As Integer
        Dim y As Integer

        For y = 0 To UBound(Pixels, 2)
            For x = 0 To UBound(Pixels, 1)
                With Pixels(x, y)
                    R = .R
                    G = .G
                    B = .B

                    If HistR IsNot Nothing Then
                        HistR(R) += 1
                    End If
                    If HistG IsNot Nothing Then
                        HistG(G) += 1
                    End If
                    If HistB IsNot Nothing Then
                        HistB(B) += 1
                    End If

                    'NTSC 合成輝度信号 Y = 0.2989 * R + 0.5866 * G + 0.114 * B
                    L = CInt((2989 * .R + 5866 * .G + 1145 * .B) * 0.0001)
                End With
                ' The luminance weights 2989 + 5866 + 1145 add up to 10000, so after the 0.0001
                ' factor white (255, 255, 255) maps to exactly 255 and every index stays within 0
                ' to 255.
                RGB(L) += 1
            Next
        Next

        Return RGB

    End Function

    ''' <summary>
    ''' Reads every pixel of IMG into PixIdex and returns its luminance histogram. It also fills the
    ''' R, G and B histograms and, when both box sizes are positive, renders a chart into HistIMG.
    ''' </summary>
    Public Function MJ_GetImg_Hist(ByRef IMG As Image, Optional ByRef HistR() As Integer = Nothing, _
                                            Optional ByRef HistG() As Integer = Nothing,
                                            Optional ByRef HistB() As Integer = Nothing, _
                                            Optional ByRef PixIdex(,) As Color = Nothing, _
                                            Optional ByRef pictBoxW As Integer = 0, _
                                            Optional ByRef pictBoxH As Integer = 0,
                                            Optional ByRef HistIMG As Image = Nothing) As Integer()

        ' A missing image returns Nothing and leaves every output argument unchanged.
        If IMG Is Nothing Then
            MJ_GetImg_Hist = Nothing
            Exit Function
        End If

        'ホトグラム　的初期化 ：：

        PixIdex = (New Color(IMG.Width - 1, IMG.Height - 1) {})

        ' The image must really be a Bitmap; the CType cast fails for any other Image type.
        Dim bmpH As New HiSpeedBitMap(CType(IMG, Bitmap))
        bmpH.BeginAccess()

        ' Missing arrays are created; arrays the caller passed are reused and must have at least
        ' 256 entries.
        If HistR Is Nothing Then HistR = (New Integer(255) {})
        If HistG Is Nothing Then HistG = (New Integer(255) {})
        If HistB Is Nothing Then HistB = (New Integer(255) {})

        Dim RGB(255) As Integer 'ヒストグラムの配列を初期化
        ' Passed-in arrays are zeroed first, so the counts describe only this image.
        For ii As Integer = 0 To RGB.Length - 1
            HistR(ii) = 0
            HistG(ii) = 0
            HistB(ii) = 0
            RGB(ii) = 0
        Next
        Dim L As Integer = 0

        Dim x As Integer
        Dim y As Integer
        ' The loop goes column by column; the counts do not depend on the order.
        For x = 0 To IMG.Width - 1
            For y = 0 To IMG.Height - 1
                PixIdex(x, y) = bmpH.GetPixel(x, y)

                With PixIdex(x, y)
                    HistR(.R) += 1
                    HistG(.G) += 1
                    HistB(.B) += 1

                    'NTSC 合成輝度信号 Y = 0.2989 * R + 0.5866 * G + 0.114 * B
                    L = CInt((2989 * .R + 5866 * .G + 1145 * .B) * 0.0001)
                End With
                RGB(L) += 1
            Next
        Next

        ' Unlocks the bitmap so it can be drawn or locked again.
        bmpH.EndAccess()
        bmpH = Nothing

        '画像表示サイズがあれば、その大きさのヒストを作る
        If 0 < pictBoxW AndAlso 0 < pictBoxH Then
            ' The chart uses the freshly filled arrays, so it shows exactly the counts returned.
            HistIMG = MJ_make_Hist_MultiColor(HistR, HistG, HistB, RGB, pictBoxW, pictBoxH)
        End If

        Return RGB

    End Function

    ''' <summary>
    ''' Draws four stacked bands, each a quarter of the height, for red, green, blue and luminance,
    ''' with one bar per level. The three colour bands share one scale taken from their largest
    ''' count; the luminance band is scaled to its own maximum.
    ''' </summary>
    Public Function MJ_make_Hist_MultiColor(ByRef HistR() As Integer, _
                                                        ByRef HistG() As Integer, _
                                                        ByRef HistB() As Integer, _
                                                        ByRef HistL() As Integer, _
                                                        ByRef pictBoxW As Integer, _
                                                        ByRef pictBoxH As Integer) As Image

        Dim MaxHIstCount As Integer = 0
        Dim nw As Integer = 0
        Dim nh As Single = 0
        Dim i As Integer = 0
        ' One running maximum per band, in the same order as ColorLine.
        Dim HistMax(0 To 3) As Integer : HistMax(0) = 0 : HistMax(1) = 0 : HistMax(2) = 0 : HistMax(3) = 0
        Dim ColorLine(0 To 3) As Color : ColorLine(0) = Color.Red : ColorLine(1) = Color.Green : ColorLine(2) = Color.Blue : ColorLine(3) = Color.Black

        ' Iterates over HistL's length, so the colour arrays need at least as many entries.
        For i = 0 To HistL.Length - 1
            If HistMax(0) < HistR(i) Then HistMax(0) = HistR(i)
            If HistMax(1) < HistG(i) Then HistMax(1) = HistG(i)
            If HistMax(2) < HistB(i) Then HistMax(2) = HistB(i)
            If HistMax(3) < HistL(i) Then HistMax(3) = HistL(i)
        Next

        'Max値
        nw = CInt(pictBoxH * 0.25) 'ヒストグラム1段の高さ
        ' nw is the band height and nh the width per level. For a 512x400 box: nw = 100 and nh =
        ' 2.
        nh = pictBoxW / 256 '1階調あたりの幅
        MaxHIstCount = Math.Max(HistMax(0), Math.Max(HistMax(1), HistMax(2)))
        ' krate scales counts so the largest colour count draws a full-height bar: with a maximum
        ' of 5000 and nw 100, each count adds 0.02 pixels.
        Dim krate As Single = nw / MaxHIstCount
        Dim krateL As Single = nw / HistMax(3)
        Dim ipic As Image = New Bitmap(pictBoxW, pictBoxH)
        Dim g As Graphics = Graphics.FromImage(ipic)
        g.FillRectangle(Brushes.White, 0, 0, ipic.Width, ipic.Height)
        Dim xpos As Single = 0
        Dim pen1 As New Pen(Color.Red, nh + 1) '線の太さ  +1は擬似アンチエイリアス
        Dim pen2 As New Pen(Color.Green, nh + 1) '線の太さ  +1は擬似アンチエイリアス
        Dim pen3 As New Pen(Color.Blue, nh + 1) '線の太さ  +1は擬似アンチエイリアス
        Dim PenBlack As New Pen(Color.Black, nh + 1) '線の太さ  +1は擬似アンチエイリアス

        For i = 0 To HistL.Length - 1
            xpos = nh * i
            ' Each band's baseline is its lower edge at nw * k, and bars rise from it, e.g. the
            ' red band spans y = 0 to 100 in the 400-pixel example.
            g.DrawLine(pen1, xpos, nw * 1, xpos, (nw * 1) - (HistR(i) * krate))
            g.DrawLine(pen2, xpos, nw * 2, xpos, (nw * 2) - (HistG(i) * krate))
            g.DrawLine(pen3, xpos, nw * 3, xpos, (nw * 3) - (HistB(i) * krate))
            g.DrawLine(PenBlack, xpos, nw * 4, xpos, (nw * 4) - (HistL(i) * krateL))
        Next

        ' Gray lines separate the four bands at their baselines.
        g.DrawLine(Pens.Gray, 0, (nw * 1), pictBoxW, nw * 1)
        g.DrawLine(Pens.Gray, 0, (nw * 2), pictBoxW, nw * 2)
        g.DrawLine(Pens.Gray, 0, (nw * 3), pictBoxW, nw * 3)

        ' The pens and the Graphics are released here; the returned bitmap belongs to the caller.
        g.Dispose()
        pen1.Dispose()
        pen1 = Nothing
        pen2.Dispose()
        pen2 = Nothing
        pen3.Dispose()
        pen3 = Nothing
        PenBlack.Dispose()
        PenBlack = Nothing

        Return ipic
    End Function


    ''' <summary>
    ''' Draws one histogram as vertical bars on a LightCyan background sized to the PictureBox,
    ''' scaled so the tallest bucket fills the full height.
    ''' </summary>
    Public Function MJ_make_Hist_bmp(ByRef hist() As Integer, _
                                                  ByRef pctbox As PictureBox, _
                                                  Optional ByRef Col As Color = Nothing) As Bitmap
        Dim ipic As New Bitmap(pctbox.Width, pctbox.Height)
        Dim MaxHIstCount As Integer = 0
        Dim i As Integer = 0
        For i = 0 To hist.Length - 1
            If hist(i) > MaxHIstCount Then
                MaxHIstCount = hist(i)
            End If
        Next
        ' Example: 256 buckets in a 512-pixel-wide box give bars 2 pixels wide.
        Dim nw As Single = pctbox.Width / hist.Length
        Dim krate As Single = pctbox.Height / MaxHIstCount
        Dim g As Graphics = Graphics.FromImage(ipic)
        g.FillRectangle(Brushes.LightCyan, 0, 0, ipic.Width, ipic.Height)
        ' An omitted Color argument is Color.Empty, whose Name is "0", so black is used instead.
        If Col.Name = "0" Then Col = Color.Black
        Dim BR As New SolidBrush(Col)
        Dim pen As New Pen(BR, nw) '倍率を上げる時は幅を１プラスする
        Dim xpos As Single = 0
        Dim yvalue As Single = 0
        For i = 0 To hist.Length - 1
            xpos = i * nw
            yvalue = krate * hist(i)
            ' Bars grow upward from the bottom edge of the bitmap.
            g.DrawLine(pen, xpos, ipic.Height, xpos, ipic.Height - yvalue)
        Next

        BR.Dispose()
        pen.Dispose()
        g.Dispose()
        g = Nothing

        Return ipic
    End Function

    ''' <summary>
    ''' Finds the luminance levels where the cumulative histogram reaches the given percentages of
    ''' the pixel count and returns them through lev_min, lev_mid and lev_max. The pixel count comes
    ''' from pixels when given, otherwise from Pix_size.
    ''' </summary>
    Public Function AvrLevel(ByRef Hist() As Integer, _
                             Optional ByRef pixels(,) As Color = Nothing, _
                             Optional ByRef lev_min As Single = 0, _
                             Optional ByRef lev_mid As Single = 0, _
                             Optional ByRef lev_max As Single = 0, _
                             Optional ByVal Percent_min As Single = 1.5, _
                             Optional ByVal Percent_mid As Single = 50, _
                             Optional ByVal Percent_max As Single = 99.5, _
                             Optional ByRef Pix_size As Integer = 0) As Integer


        Dim i As Integer
        Dim Val_Pix As Integer
        If pixels IsNot Nothing Then
            ' One is added to each last index, so a 640x480 array gives Val_Pix = 640 * 480 = 307200.
            Val_Pix = (UBound(pixels, 1) + 1) * (UBound(pixels, 2) + 1)
        Else
            If 0 < Pix_size Then
                Val_Pix = Pix_size
            Else
                ' With neither a pixel array nor a positive Pix_size there is no total, so none of
                ' the levels are set.
                Return 0
            End If
        End If
        ' Target counts for 640x480 (307200 pixels) with the defaults: 1.5% gives 4608, 50% gives
        ' 153600 and 99.5% gives 305664.
        Dim uval_p1_5 As Integer = CInt(Val_Pix * (Percent_min * 0.01))
        Dim uval_p50 As Integer = CInt(Val_Pix * (Percent_mid * 0.01))
        Dim uval_p100 As Integer = CInt(Val_Pix * (Percent_max * 0.01))

        Dim AvrCount As Integer
        ' Each level ends as the last bucket whose running total is still below its target, one
        ' below the bucket where the target is reached. Example: if levels 0 to 9 total 4000 and
        ' level 10 brings 5000, lev_min is 9. If the first bucket already reaches a target, that
        ' output keeps its incoming value.
        For i = 0 To Hist.Length - 1
            AvrCount += Hist(i)
            If AvrCount < uval_p1_5 Then lev_min = i
            If AvrCount < uval_p50 Then lev_mid = i
            If AvrCount < uval_p100 Then lev_max = i
        Next


    End Function


    'ヒストグラムの拡張0～255を均等に拡張，隙間があれば補正
    Public Function spreadHistogram(ByVal level_min As Single, _
                                ByVal level_max As Single, _
                                ByRef histL() As Integer, _
                                ByRef histR() As Integer, _
                                ByRef histG() As Integer, _
                                ByRef histB() As Integer, _
                                ByRef Temp_histR() As Integer, _
                                ByRef Temp_histG() As Integer, _
                                ByRef Temp_histB() As Integer) As Integer()
        '配列の初期化
        Dim nLevel As Integer = 0
        ' Scale from the level_min to level_max range onto 0 to 255, e.g. 20 to 220 gives 1.275.
        ' When the two limits are equal it stays 0.
        Dim sabun As Double
        If level_max <> level_min Then sabun = 255 / (level_max - level_min)

        Dim nhistL() As Integer '輝度のヒストグラム
        '下に動的な配列宣言（動的配列） つくる
        ReDim nhistL(0 To histL.Length - 1)
        ReDim Temp_histR(0 To histL.Length - 1)
        ReDim Temp_histG(0 To histL.Length - 1)
        ReDim Temp_histB(0 To histL.Length - 1)

        Dim arr_index(0 To histL.Length - 1) As Integer

        Dim i As Integer
        For i = 0 To histL.Length - 1
            ' Counts below level_min are piled into bucket 0 and counts above level_max into the
            ' last bucket. Levels in between are mapped linearly: with 20 to 220, level 120 gives
            ' 100 * 1.275 = 127.5, rounded to 128, and level 220 gives 255.
            If i < level_min Then
                nhistL(0) += histL(i)
                Temp_histR(0) += histR(i)
                Temp_histG(0) += histG(i)
                Temp_histB(0) += histB(i)
            ElseIf i > level_max Then
                nhistL(histL.Length - 1) += histL(i)
                Temp_histR(histL.Length - 1) += histR(i)
                Temp_histG(histL.Length - 1) += histG(i)
                Temp_histB(histL.Length - 1) += histB(i)
            Else
                nLevel = (i - level_min) * sabun
                nhistL(nLevel) += histL(i)
                Temp_histR(nLevel) += histR(i)
                Temp_histG(nLevel) += histG(i)
                Temp_histB(nLevel) += histB(i)
            End If
        Next

        ' Returns the remapped luminance histogram; the colour results are returned through the
        ' Temp_hist arguments.
        Return nhistL
    End Function

    'RGBの値の拡張
    Public Function spreadRGB(ByVal level_min As Single, _
                               ByVal level_max As Single, _
                               ByRef pixel(,) As Color, _
                               ByRef RePixcel(,) As Color, _
                               Optional ByRef nHistR() As Integer = Nothing, _
                               Optional ByRef nHistG() As Integer = Nothing, _
                               Optional ByRef nHistB() As Integer = Nothing, _
                               Optional ByRef nHistL() As Integer = Nothing) As Boolean


        '　rgb 形式の補正
        ''ヒストグラムの範囲を指定

        Dim sabun As Double

        ' Same linear stretch as spreadHistogram: values from level_min to level_max are mapped
        ' onto 0 to 255.
        If level_max <> level_min Then sabun = 255 / (level_max - level_min)

        '0～255 は整数に上げてやる
        Dim x As Integer, y As Integer
        Dim R As Byte
        Dim G As Byte
        Dim B As Byte
        ' Each channel is stretched separately but with the same limits, so the luminance-based
        ' limits from the FullAuto caller act on R, G and B alike.
        For y = 0 To UBound(pixel, 2)
            For x = 0 To UBound(pixel, 1)
                With pixel(x, y)
                    '範囲より小さいと黒になる　R----
                    If .R < level_min Then
                        R = 0
                    ElseIf .R > level_max Then
                        R = 255
                    Else
                        ' Storing into a Byte rounds the result, e.g. 120 with limits 20 to 220
                        ' gives 127.5, which becomes 128.
                        R = (.R - level_min) * sabun
                    End If
                    'G----
                    If .G < level_min Then
                        G = 0
                    ElseIf .G > level_max Then
                        G = 255
                    Else
                        G = (.G - level_min) * sabun
                    End If
                    'B----
                    If .B < level_min Then
                        B = 0
                    ElseIf .B > level_max Then
                        B = 255
                    Else
                        B = (.B - level_min) * sabun
                    End If
                End With

                ' RePixcel must already be allocated with the same bounds as pixel.
                RePixcel(x, y) = Color.FromArgb(R, G, B)

                ' Only nHistL is tested here, so whenever it is passed the three colour arrays
                ' must be passed too, each with 256 entries.
                If nHistL IsNot Nothing Then
                    nHistR(R) += 1
                    nHistG(G) += 1
                    nHistB(B) += 1
                    Dim L As Integer = CInt((2989 * R + 5866 * G + 1145 * B) * 0.0001)
                    nHistL(L) += 1
                End If
            Next
        Next

    End Function

    ''' <summary>
    ''' Builds a 256-entry equalization table from the cumulative histogram: LUT(i) is the running
    ''' count up to level i, integer-divided by times.
    ''' </summary>
    Public Function LookUpTable(ByRef hist() As Integer, ByRef pixels(,) As Color) As Integer()

        Dim LUT() As Integer 'ルックアップテーブル
        Dim pixs As Integer = pixels.Length
        ' times is one more than the pixels per level. For 640x480: 307200 / 256 + 1 = 1201, so
        ' the full total gives 307200 \ 1201 = 255 and the table never exceeds 255.
        Dim times As Integer = CInt(pixs / 256 + 1)
        Dim vals As Integer = 0
        Dim sums As Integer = 0

        'LUT配列の初期化
        Dim i As Integer
        LUT = New Integer(0 To 255) {}
        For i = 0 To LUT.Length - 1
            vals += hist(i)
            sums += vals \ times
            ' The remainder carries into the next level, so the running value always equals the
            ' whole cumulative count divided by times.
            vals = vals Mod times
            LUT(i) = sums
        Next

        'ルックアップテーブルを返す
        Return LUT

    End Function


    '平坦化
    'ヒストグラムの平坦化
    Public Function equalizeHistogram(ByRef table() As Integer, _
                                                  ByRef histL() As Integer, _
                                                  ByRef histR() As Integer, _
                                                  ByRef histG() As Integer, _
                                                  ByRef histB() As Integer, _
                                                  ByRef Temp_histR() As Integer, _
                                                  ByRef Temp_histG() As Integer, _
                                                  ByRef Temp_histB() As Integer) As Integer()
        ' Moves each level's count to the level the table maps it to. The Temp_hist arrays are
        ' added to, not cleared, so the caller must zero them, and each table value must be a
        ' valid index.
        Dim nHistL(0 To histL.Length - 1) As Integer '輝度のヒストグラム
        Dim i As Integer
        For i = 0 To histL.Length - 1
            nHistL(table(i)) = nHistL(table(i)) + histL(i)
            Temp_histR(table(i)) = Temp_histR(table(i)) + histR(i)
            Temp_histG(table(i)) = Temp_histG(table(i)) + histG(i)
            Temp_histB(table(i)) = Temp_histB(table(i)) + histB(i)
        Next
        Return nHistL
    End Function


    'rgbの平坦化
    Public Function equalizeRGB(ByRef temptable() As Integer, _
                                   ByRef pixel(,) As Color, _
                                   ByRef RePixcel(,) As Color) As Boolean
        Dim R As Byte
        Dim G As Byte
        Dim B As Byte
        Dim x As Integer, y As Integer

        ' Replaces each channel of every pixel through the table; RePixcel must already be
        ' allocated with the same bounds.
        For y = 0 To UBound(pixel, 2)
            For x = 0 To UBound(pixel, 1)
                R = temptable(pixel(x, y).R)
                G = temptable(pixel(x, y).G)
                B = temptable(pixel(x, y).B)
                RePixcel(x, y) = Color.FromArgb(R, G, B)

            Next
        Next

    End Function

    '一気に自動補正
    Public Function Mj_FullAuto_spreadRGB(ByRef Img As Bitmap, _
                                     Optional ByVal level_min As Single = 1.5, _
                                     Optional ByVal level_mid As Single = 50, _
                                     Optional ByVal level_max As Single = 99.5, _
                                     Optional ByRef PictBoxW As Integer = 0, _
                                     Optional ByRef PictBoxH As Integer = 0, _
                                     Optional ByRef HistImg As Image = Nothing) As Boolean
        ' Auto-levels the bitmap in place: luminance percentile limits are found and R, G and B
        ' are stretched between them. level_min, level_mid and level_max here are percentages,
        ' passed on to AvrLevel, not levels.
        If Img Is Nothing Then
            Mj_FullAuto_spreadRGB = False : Exit Function
        End If

        Dim Pixels(Img.Width - 1, Img.Height - 1) As Color
        Dim nPixels(Img.Width - 1, Img.Height - 1) As Color

        'rgb　フルオート修正

        'ヒストグラムを作ります
        Dim bmp As New HiSpeedBitMap(Img)
        ' The bitmap stays locked until EndAccess, so Img must not be drawn or locked elsewhere
        ' while this runs.
        bmp.BeginAccess()

        Dim histR() As Integer = Nothing
        Dim histG() As Integer = Nothing
        Dim histB() As Integer = Nothing
        Dim histL() As Integer = Nothing
        Dim newR() As Integer = Nothing
        Dim newG() As Integer = Nothing
        Dim newB() As Integer = Nothing
        Dim x As Integer
        Dim y As Integer

        ReDim histR(0 To 255)
        ReDim histG(0 To 255)
        ReDim histB(0 To 255)
        ReDim histL(0 To 255)

        Dim L As Integer = 0

        ' One pass reads every pixel into Pixels and builds the R, G, B and luminance histograms
        ' together.
        For x = 0 To Img.Width - 1
            For y = 0 To Img.Height - 1
                Pixels(x, y) = bmp.GetPixel(x, y)

                With Pixels(x, y)
                    histR(.R) += 1
                    histG(.G) += 1
                    histB(.B) += 1

                    'NTSC 合成輝度信号 Y = 0.2989 * R + 0.5866 * G + 0.114 * B
                    L = CInt((2989 * .R + 5866 * .G + 1145 * .B) * 0.0001)
                End With
                histL(L) += 1
            Next
        Next

        Dim nLevelmin As Single
        Dim nLevelmid As Single
        Dim nLevelmax As Single

        ' Pixels is passed, so AvrLevel counts pixels from it and the final 0 plays no part;
        ' nLevelmin and nLevelmax receive the levels at the given percentages.
        AvrLevel(histL, Pixels, nLevelmin, nLevelmid, nLevelmax, level_min, level_mid, level_max, 0)

        Dim newLHist() As Integer
        newLHist = spreadHistogram(nLevelmin, nLevelmax, histL, histR, histG, histB, newR, newG, newB)


        ' With a chart size, spreadRGB also counts the stretched pixels so the chart shows the
        ' corrected image.
        If 0 < PictBoxW AndAlso 0 < PictBoxH Then
            Dim tHistR() As Integer = Nothing
            Dim tHistG() As Integer = Nothing
            Dim tHistB() As Integer = Nothing
            Dim tHistL() As Integer = Nothing

            ReDim tHistR(0 To 255)
            ReDim tHistG(0 To 255)
            ReDim tHistB(0 To 255)
            ReDim tHistL(0 To 255)

            'この引数は次に利用する関数
            For x = 0 To tHistL.Length - 1
                tHistR(x) = 0
                tHistG(x) = 0
                tHistB(x) = 0
                tHistL(x) = 0
            Next

            spreadRGB(nLevelmin, nLevelmax, Pixels, nPixels, tHistR, tHistG, tHistB, tHistL)

            HistImg = MJ_make_Hist_MultiColor(tHistR, tHistG, tHistB, tHistL, PictBoxW, PictBoxH)

        Else
            ' Without a chart size the histograms are skipped; spreadRGB tests only nHistL for
            ' that.
            spreadRGB(nLevelmin, nLevelmax, Pixels, nPixels, Nothing, Nothing, Nothing, Nothing)

        End If

        For x = 0 To Img.Width - 1
            For y = 0 To Img.Height - 1
                ' The stretched pixels are written into the locked buffer; Img changes when
                ' EndAccess unlocks it.
                bmp.SetPixel(x, y, nPixels(x, y))
            Next
        Next

        Pixels = Nothing
        nPixels = Nothing
        histR = Nothing
        histG = Nothing
        histB = Nothing
        histL = Nothing
        newR = Nothing
        newG = Nothing
        newB = Nothing

        ' Unlocking here also lets the caller use Img again.
        bmp.EndAccess()
        bmp = Nothing
        Return True

    End Function

    ''' <summary>
    ''' Equalizes the bitmap in place: a table built from the luminance histogram is applied to each
    ''' of R, G and B, and with a chart size the histograms of the result are drawn into HistImg.
    ''' </summary>
    Public Function Mj_FullAuto_equalizeRGB(ByRef Img As Bitmap, _
                                     Optional ByVal level_min As Integer = 1, _
                                     Optional ByVal level_mid As Integer = 50, _
                                     Optional ByVal level_max As Integer = 99, _
                                     Optional ByRef PictBoxW As Integer = 0, _
                                     Optional ByRef PictBoxH As Integer = 0, _
                                     Optional ByRef HistImg As Image = Nothing) As Boolean
        If Img Is Nothing Then
            Mj_FullAuto_equalizeRGB = False : Exit Function
        End If

        Dim Pixels(Img.Width - 1, Img.Height - 1) As Color
        Dim nPixels(Img.Width - 1, Img.Height - 1) As Color

        'rgb　平坦化

        'ヒストグラムを作ります
        Dim bmp As New HiSpeedBitMap(Img)
        bmp.BeginAccess()

        Dim histR() As Integer = Nothing
        Dim histG() As Integer = Nothing
        Dim histB() As Integer = Nothing
        Dim histL() As Integer = Nothing
        Dim x As Integer
        Dim y As Integer


        ReDim histR(0 To 255)
        ReDim histG(0 To 255)
        ReDim histB(0 To 255)
        ReDim histL(0 To 255)
        Dim L As Integer = 0

        For x = 0 To Img.Width - 1
            For y = 0 To Img.Height - 1
                Pixels(x, y) = bmp.GetPixel(x, y)

                With Pixels(x, y)
                    histR(.R) += 1
                    histG(.G) += 1
                    histB(.B) += 1

                    'NTSC 合成輝度信号 Y = 0.2989 * R + 0.5866 * G + 0.114 * B
                    L = CInt((2989 * .R + 5866 * .G + 1145 * .B) * 0.0001)
                End With
                histL(L) += 1
            Next
        Next

        '自動変換
        Dim LUT() As Integer
        ' The table comes from luminance counts but is applied to each colour channel below.
        LUT = LookUpTable(histL, Pixels)

        Dim newHist() As Integer = Nothing
        Dim temphistR() As Integer = Nothing
        Dim temphistG() As Integer = Nothing
        Dim temphistB() As Integer = Nothing

        ReDim temphistR(0 To 255)
        ReDim temphistG(0 To 255)
        ReDim temphistB(0 To 255)

        ' Zeroes the arrays because equalizeHistogram adds to them instead of clearing them.
        For x = 0 To temphistR.Length - 1
            temphistR(x) = 0
            temphistG(x) = 0
            temphistB(x) = 0
        Next

        newHist = equalizeHistogram(LUT, histL, histR, histG, histB, temphistR, temphistG, temphistB)

        ' With a chart size the histograms are cleared and recounted from the mapped pixels, so
        ' the chart reflects the equalized image.
        If 0 < PictBoxW AndAlso 0 < PictBoxH Then

            For x = 0 To temphistR.Length - 1
                histL(x) = 0
                histR(x) = 0
                histG(x) = 0
                histB(x) = 0
            Next

            Dim R As Byte
            Dim G As Byte
            Dim B As Byte

            For x = 0 To Img.Width - 1
                For y = 0 To Img.Height - 1
                    Pixels(x, y) = bmp.GetPixel(x, y)
                    With Pixels(x, y)
                        ' Table values never exceed 255, so they fit in a Byte.
                        R = LUT(.R)
                        G = LUT(.G)
                        B = LUT(.B)
                    End With
                    bmp.SetPixel(x, y, Color.FromArgb(R, G, B))

                    histR(R) += 1
                    histG(G) += 1
                    histB(B) += 1


                    'NTSC 合成輝度信号 Y = 0.2989 * R + 0.5866 * G + 0.114 * B
                    L = CInt((2989 * R + 5866 * G + 1145 * B) * 0.0001)
                    histL(L) += 1
                Next
            Next

            HistImg = MJ_make_Hist_MultiColor(histR, histG, histB, histL, PictBoxW, PictBoxH)
        Else

            ' The same mapping without recounting the histograms.
            For x = 0 To Img.Width - 1
                For y = 0 To Img.Height - 1
                    Pixels(x, y) = bmp.GetPixel(x, y)
                    With Pixels(x, y)
                        Dim R As Byte = LUT(.R)
                        Dim G As Byte = LUT(.G)
                        Dim B As Byte = LUT(.B)
                        bmp.SetPixel(x, y, Color.FromArgb(R, G, B))
                    End With
                Next


            Next
        End If

        ' Unlocking makes the changes visible in Img.
        bmp.EndAccess()
        bmp = Nothing

        Pixels = Nothing
        nPixels = Nothing
        histR = Nothing
        histG = Nothing
        histB = Nothing
        histL = Nothing
        newHist = Nothing
        temphistR = Nothing
        temphistG = Nothing
        temphistB = Nothing
        Return True

    End Function

    '■印刷イメージの作成（リサイズして大きさを変更なし→赤枠付き
    'Img.Width Img.Height 終了後は消去
    Public Function Mj_Print_Image(ByRef Img As Image, ByRef PrintHiritsu As Single, Optional ByVal margine As Single = 1) As Image

        '切り取り画像が縦なのか横なのか
        Dim ImgHiritsu As Single, w_img As Integer, h_img As Integer
        ' Finds the largest frame with ratio PrintHiritsu that fits inside the image. For
        ' landscape images the ratio is compared as width over height, for portrait images as
        ' height over width. Example: 4000x3000 with 1.5 gives 4000x2667; 3000x4000 with 1.5 gives
        ' 2667x4000.
        If Img.Width >= Img.Height Then '横長の画像
            ImgHiritsu = Img.Width / Img.Height '大なら横が長い
            If PrintHiritsu < ImgHiritsu Then '横は長い方（同じなら横落としが安定）
                h_img = Img.Height
                w_img = h_img * PrintHiritsu
            Else
                w_img = Img.Width
                h_img = w_img / PrintHiritsu
            End If
        Else '縦ながの画像の時
            ImgHiritsu = Img.Height / Img.Width '大なら縦が長い
            If PrintHiritsu < ImgHiritsu Then '縦は長い
                w_img = Img.Width
                h_img = w_img * PrintHiritsu
            Else
                h_img = Img.Height
                w_img = h_img / PrintHiritsu
            End If
        End If

        ' margine scales the frame, so 0.9 gives a frame at 90% of the fitted size.
        w_img = CInt(w_img * margine)
        h_img = CInt(h_img * margine)
        Dim pen2 As New Pen(Brushes.Red, 0 + 1) '線の太さ  +1は擬似アンチエイリアス
        ' The frame is drawn on a clone so the returned image is separate from Img.
        Dim BaseImg As Image = Img.Clone()
        Dim g As Graphics = Graphics.FromImage(BaseImg) '書き込み先

        ' The frame is centred on the image; with a 4000x3000 image and a 4000x2667 frame its top
        ' edge is at y = 166.5, rounded to 166.
        g.DrawRectangle(pen2, CInt((Img.Width - w_img) * 0.5), CInt((Img.Height - h_img) * 0.5), w_img, h_img) '赤枠

        g.Dispose()
        g = Nothing
        pen2.Dispose()
        pen2 = Nothing
        ' The caller's image is disposed and, through ByRef, the caller's variable is set to
        ' Nothing; only the returned copy remains.
        Img.Dispose()
        Img = Nothing
        Return BaseImg
    End Function
    '■印刷イメージの作成（リサイズして大きさを変更なし→白枠作成付き
    '（img.Makeだしいい場合はDpiは↓の仕様
    '１吋MM→25.4mmであるため以下の計算で行くと
    '2100mmでたとえば300Dpiの型向けは
    '2100 / 25.4 * 300dpi = 約2480.31496062992125984251968503937ピクセル
    Public Function Mj_MakePrintIMG(ByRef Img As Image, _
                                            ByRef printW As Integer, _
                                            ByRef PrintH As Integer, _
                                            Optional ByVal margine As Single = 1) As Image

        ' The ratio comes from the print size in pixels and is fitted the same way as in
        ' Mj_Print_Image.
        Dim PrintHiritsu As Single = printW / PrintH

        '切り取り画像が縦なのか横なのか
        Dim ImgHiritsu As Single, w_img As Integer, h_img As Integer
        If Img.Width >= Img.Height Then '横長の画像
            ImgHiritsu = Img.Width / Img.Height '大なら横が長い
            If PrintHiritsu < ImgHiritsu Then '横は長い方（同じなら横落としが安定）
                h_img = Img.Height
                w_img = h_img * PrintHiritsu
            Else
                w_img = Img.Width
                h_img = w_img / PrintHiritsu
            End If
        Else '縦ながの画像の時
            ImgHiritsu = Img.Height / Img.Width '大なら縦が長い
            If PrintHiritsu < ImgHiritsu Then '縦は長い
                w_img = Img.Width
                h_img = w_img * PrintHiritsu
            Else
                h_img = Img.Height
                w_img = h_img / PrintHiritsu
            End If
        End If

        '書き込み用キャンパスを設定
        w_img = CInt(w_img * margine)
        h_img = CInt(h_img * margine)
        ' A canvas the same size as the image receives only the frame; Img is left undisposed
        ' here.
        Dim BaseImg As New Bitmap(Img.Width, Img.Height)
        Dim pen2 As New Pen(Brushes.Red, 0 + 1) '線の太さ  +1は擬似アンチエイリアス
        Dim brs As New Pen(Brushes.White, 3) '白枠の線の太さ
        ' Offsets centre the frame: a 4000x3000 canvas with a 3600x2400 frame gives Lw = 200 and
        ' Lh = 300.
        Dim Lw As Integer = CInt((BaseImg.Width - w_img) * 0.5)
        Dim Lh As Integer = CInt((BaseImg.Height - h_img) * 0.5)
        Dim g As Graphics = Graphics.FromImage(BaseImg) '書き込み先

        ' The blue fill becomes transparent below, so only the 3-pixel white frame with the
        ' 1-pixel red frame on top stays visible.
        g.FillRectangle(Brushes.Blue, 0, 0, BaseImg.Width, BaseImg.Height)
        g.DrawRectangle(CType(brs, Pen), Lw, Lh, w_img, h_img) '白枠
        g.DrawRectangle(pen2, Lw, Lh, w_img, h_img) '赤枠

        g.Dispose()
        g = Nothing
        pen2.Dispose()
        pen2 = Nothing
        brs.Dispose()
        brs = Nothing
        ' Every pure blue pixel turns transparent, which lets this image be laid over the photo.
        BaseImg.MakeTransparent(Color.Blue)


        Return BaseImg

    End Function
    'Disposeされた物は初期化する
    Public Sub Del_IMG(ByRef IMG As Image)
        ' The image is disposed and the caller's variable cleared through ByRef; a Nothing input
        ' does nothing.
        If IMG IsNot Nothing Then IMG.Dispose() : IMG = Nothing
    End Sub

    '■Exifサムネイルの扱い
    Public Function Mj_GetExifImage(ByRef img_path As String, _
                                            Optional ByRef TW As Integer = 160, _
                                            Optional ByRef TH As Integer = 120, _
                                            Optional ByRef ExifThumb As Boolean = True, _
                                            Optional ByVal PctBoxW As Integer = 0, _
                                            Optional ByVal PctBoxH As Integer = 0, _
                                            Optional ByRef MiniIMG As Image = Nothing, _
                                            Optional ByRef RE_IMG As Image = Nothing, _
                                            Optional ByRef ReturnOrig As Boolean = False) As Image

        ' Returns a thumbnail of the file: the embedded EXIF one when present and decodable,
        ' otherwise one scaled to fit TW or TH. ExifThumb = False instead draws a 24-bit copy and
        ' can also fill MiniIMG and RE_IMG.
        Dim ImgConv As New System.Drawing.ImageConverter()
        Dim Ret_Img As Image = Nothing
        Dim f As Integer
        Using fs As System.IO.FileStream = System.IO.File.OpenRead(img_path)
            ' The image is read from the open stream, so all use of Bmp stays inside the Using
            ' block.
            Dim Bmp As Image = Image.FromStream(fs, False, False)
            Dim idList() As Integer
            If ExifThumb Then
                idList = Bmp.PropertyIdList
                ' f is a position in PropertyIdList, later used to index PropertyItems; -1 means
                ' the thumbnail tag is absent, and -2 below marks the direct-scaling path.
                f = Array.IndexOf(idList, &H501B) '20507 EXIFサムネイルのID
            Else '２で進む
                f = -2
            End If

            ' Sized by aspect: 4000x3000 with the defaults gives 160x120, 3000x4000 gives 90x120,
            ' and a square image uses the height branch, giving 120x120.
            If f = -1 Then 'Exifが無い場合
                Dim pam As Single = Bmp.Width / Bmp.Height
                Dim fukiW As Integer, fukiH As Integer
                If 1 < pam Then
                    fukiW = TW
                    fukiH = CInt(fukiW / pam)
                Else
                    fukiH = TH
                    fukiW = CInt(fukiH * pam)
                End If
                Ret_Img = Bmp.GetThumbnailImage(fukiW, fukiH, _
                                    New System.Drawing.Image.GetThumbnailImageAbort(AddressOf dummy), _
                                      IntPtr.Zero)
            ElseIf f < -1 Then '直接Thumbナイル小作成

                ' PctBoxW and PctBoxH are ByVal, so the aspect correction applies only here.
                ' Example: PctBoxW 400 with a 4:3 image sets PctBoxH to 300.
                Dim pam As Single = Bmp.Width / Bmp.Height
                Dim fukiW As Integer, fukiH As Integer
                If 1 < pam Then
                    fukiW = TW
                    fukiH = CInt(fukiW / pam)
                    PctBoxH = CInt(PctBoxW / pam)
                Else
                    fukiH = TH
                    fukiW = CInt(fukiH * pam)
                    PctBoxW = CInt(PctBoxH * pam)
                End If
                'Thumb 作成
                Ret_Img = New Bitmap(fukiW, fukiH, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
                Dim g As Graphics = Graphics.FromImage(Ret_Img)
                g.DrawImage(Bmp, 0, 0, fukiW, fukiH)
                g.Dispose()
                g = Nothing

                '直接してい
                If 0 < PctBoxW AndAlso 0 < PctBoxH Then
                    MiniIMG = New Bitmap(PctBoxW, PctBoxH, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
                    Dim G2 As Graphics = Graphics.FromImage(MiniIMG)
                    G2.DrawImage(Bmp, 0, 0, MiniIMG.Width, MiniIMG.Height)
                    G2.Dispose()
                    G2 = Nothing
                End If

            Else 'exifサムネがある場合

                ' The property value holds the embedded image's bytes, decoded here by
                ' ImageConverter.
                Dim pItem As System.Drawing.Imaging.PropertyItem = Bmp.PropertyItems(f)
                Dim bin As Byte() = pItem.Value '取り出し
                Try
                    Ret_Img = CType(ImgConv.ConvertFrom(bin), Image) 'to Thumbnail
                Catch ex As Exception
                    Dim pam As Single = Bmp.Width / Bmp.Height
                    Dim fukiW As Integer, fukiH As Integer
                    If 1 < pam Then
                        fukiW = TW
                        fukiH = CInt(fukiW / pam)
                    Else
                        fukiH = TH
                        fukiW = CInt(fukiH * pam)
                    End If
                    Ret_Img = Bmp.GetThumbnailImage(fukiW, fukiH, _
                                        New System.Drawing.Image.GetThumbnailImageAbort(AddressOf dummy), _
                                          IntPtr.Zero)
                End Try
            End If


            ' RE_IMG is drawn into a new 24-bit bitmap so it stays usable after the stream and Bmp
            ' are closed.
            If ReturnOrig Then
                RE_IMG = New Bitmap(Bmp.Width, Bmp.Height, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
                Dim G3 As Graphics = Graphics.FromImage(RE_IMG)
                G3.DrawImage(Bmp, 0, 0, Bmp.Width, Bmp.Height)
                G3.Dispose()
                G3 = Nothing
            End If

            Bmp.Dispose()
            Bmp = Nothing
            idList = Nothing
            fs.Dispose()
        End Using

        Return Ret_Img

    End Function

    ' 画像ファイルからサムネイル画像を得る
    Public Function Mj_GetThumbImageRect(ByRef imagePath As String, _
                                            Optional ByVal TW As Integer = 160, _
                                            Optional ByVal TH As Integer = 120) As Image
        ' Fits the thumbnail into a TW x TH white canvas without distortion and centres it on the
        ' other axis.
        Dim bmp As Image = Mj_GetExifImage(imagePath)
        ' 画像はアスペクト比をできるだけ崩さず、TW x TH に収まる様リサイズ
        Dim ratio As Single = bmp.Width / bmp.Height

        '作られるサムネイル枠の大きさを記憶
        Dim retImg As Image = New Bitmap(TW, TH)

        'サムネイルと同じ、アスペクトを採用
        Dim syaAspect As Single = retImg.Width / retImg.Height

        ' 描画の実行 :::

        'ビットマップに描画する
        '（ 白フィルも併用
        ' ▽▽▽▽▽▽▽▽▽▽▽▽
        Dim imageGraphics As Graphics = Graphics.FromImage(retImg)

        '白フィルでancer付
        imageGraphics.FillRectangle(Brushes.White, 0, 0, TW, TH)

        '幅サイズ指定
        If ratio > syaAspect Then
            ' 横幅をthumbW、縦幅を自動計算
            Dim drwW As Integer = TW
            ' Wider than the canvas: full width, centred vertically. Example: with a 160x120
            ' canvas and ratio 1.5, drwH = 107 and the top offset is 6.5, rounded to 6.
            Dim drwH As Integer = CInt(drwW / ratio)
            imageGraphics.DrawImage(bmp, 0, CInt((TH - drwH) * 0.5), drwW, drwH)

            '基本の高さ指定
        Else
            ' 横幅を自動計算、縦幅をthumbH
            Dim drwH As Integer = TH
            ' Narrower: full height, centred horizontally. Ratio 0.75 in a 160x120 canvas gives
            ' drwW = 90 and a left offset of 35.
            Dim drwW As Integer = CInt(drwH * ratio)
            imageGraphics.DrawImage(bmp, CInt((TW - drwW) * 0.5), 0, drwW, drwH)
        End If

        imageGraphics.Dispose()
        imageGraphics = Nothing
        ' The intermediate thumbnail is released; only the canvas is returned.
        bmp.Dispose()
        bmp = Nothing

        Return retImg
    End Function
    '--------------------------------------------------------------------------
    Function dummy() As Boolean
        ' Passed as the GetThumbnailImageAbort callback in this module; it always answers False.
        dummy = False
    End Function

    '■Exifサムネイルの高速取得（撮影日時も取得）
    Public Function HiSpeedExifThumb(Optional ByRef FLName As String = "", _
                                     Optional ByRef ImageW As Integer = 0, _
                                     Optional ByRef ImageH As Integer = 0, _
                                     Optional ByRef scale As Single = 0, _
                                     Optional ByRef ExifDate As String = "", _
                                     Optional ByVal Quority As Boolean = False, _
                                     Optional ByRef TY As Short = 0) As Image

        ' Returns a small preview of the file and reports its size, aspect, orientation TY (0
        ' landscape, 1 portrait or square) and the raw EXIF date text. The preview is 186 pixels
        ' wide for landscape images or 152 high otherwise.
        Dim ImgConv As New System.Drawing.ImageConverter()
        Dim Ret_Img As Image = Nothing
        Using fs As System.IO.FileStream = System.IO.File.OpenRead(FLName)
            Dim Bmp As Image = Image.FromStream(fs, False, False)
            ImageW = Bmp.Width
            ImageH = Bmp.Height
            Dim idList() As Integer = Bmp.PropertyIdList
            Dim DateIdx As Integer = Array.IndexOf(idList, &H9003) 'Exif撮影日時のID
            ' For portrait images scale is recomputed as height over width, so it is at least 1
            ' either way. Example: 4000x3000 gives 186x140 (139.5 rounded); 3000x4000 gives scale
            ' 1.333 and 114x152.
            scale = ImageW / ImageH
            Dim thH As Integer = 0
            Dim thW As Integer = 0
            If scale > 1 Then '横長
                thW = 186
                thH = CInt(thW / scale)
                TY = 0
            Else '縦長
                scale = ImageH / ImageW
                thH = 152
                thW = CInt(thH / scale)
                TY = 1
            End If

            Dim UseThumb As Boolean = False
            ' In the fast path the embedded thumbnail is checked first. If its aspect matches the
            ' image's at two decimals under any of the three roundings, GetThumbnailImage is used;
            ' otherwise Quority is switched on and the image is scaled in high quality.
            If Not Quority Then
                Dim ThumbIdx As Integer = Array.IndexOf(idList, &H501B) 'EXIFサムネイルのID
                If ThumbIdx > -1 Then
                    Dim pItem As System.Drawing.Imaging.PropertyItem = Bmp.PropertyItems(ThumbIdx)
                    Dim bin As Byte() = pItem.Value '取り出し
                    Try
                        Dim ThumbImg As Image = CType(ImgConv.ConvertFrom(bin), Image)
                        Dim ThumbScale As Single = ThumbImg.Width / ThumbImg.Height
                        If ThumbScale < 1 Then ThumbScale = ThumbImg.Height / ThumbImg.Width
                        'サムネイルと元画像の縦横比が合えばサムネイルを使う
                        If ToRoundDown(scale, 2) = ToRoundDown(ThumbScale, 2) OrElse _
                           ToHalfAdjust(scale, 2) = ToHalfAdjust(ThumbScale, 2) OrElse _
                           ToRoundUp(scale, 2) = ToRoundUp(ThumbScale, 2) Then
                            UseThumb = True
                        Else
                            Quority = True
                        End If
                        ThumbImg.Dispose()
                        ThumbImg = Nothing
                    Catch ex As Exception
                        ' If the embedded bytes cannot be decoded, a bilinear-scaled preview is
                        ' drawn at once; UseThumb and Quority both stay False, so this image is
                        ' returned.
                        Ret_Img = New Bitmap(thW, thH)
                        Using g As Graphics = Graphics.FromImage(Ret_Img)
                            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBilinear
                            g.DrawImage(Bmp, 0, 0, thW, thH)
                            g.Dispose()
                        End Using
                    End Try
                Else
                    ' With no embedded thumbnail, GetThumbnailImage produces one at the computed
                    ' size.
                    UseThumb = True
                End If
            End If

            If UseThumb Then Ret_Img = Bmp.GetThumbnailImage(thW, thH, New System.Drawing.Image.GetThumbnailImageAbort(AddressOf dummy), IntPtr.Zero)

            '高画質で縮小
            If Quority Then
                ' The quality path replaces any earlier preview; bicubic scaling is tried first,
                ' and bilinear is used if drawing throws.
                Ret_Img = New Bitmap(thW, thH)
                Dim g2 As Graphics = Graphics.FromImage(Ret_Img)
                Try
                    g2.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    g2.DrawImage(Bmp, 0, 0, thW, thH)
                Catch ex As Exception
                    g2.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBilinear
                    g2.DrawImage(Bmp, 0, 0, thW, thH)
                End Try
                g2.Dispose()
            End If

            '撮影日時
            If DateIdx <> -1 Then
                Dim dItem As System.Drawing.Imaging.PropertyItem = Bmp.PropertyItems(DateIdx)
                ' The date property's bytes are read as ASCII text unchanged.
                ExifDate = System.Text.Encoding.ASCII.GetString(dItem.Value)
            End If

            Bmp.Dispose()
            ' Returning inside Using still closes the stream; Bmp has been disposed already, so
            ' the preview must not depend on it.
            Return Ret_Img
        End Using
    End Function

    '■画像にExifサムネを追加
    Public Function Mj_ThumbImgStrFile(ByRef path As String, _
                                        Optional ByVal TW As Integer = 160, _
                                        Optional ByVal TH As Integer = 120, _
                                        Optional ByVal StrH As Integer = 20, _
                                        Optional ByRef fnt As Font = Nothing, _
                                        Optional ByRef brs As SolidBrush = Nothing) As Image

        ' Builds a labelled tile: the letterboxed thumbnail on top and the file name without
        ' extension centred in a strip of StrH pixels below.
        If fnt Is Nothing Then fnt = New Font("メイリオ", 9, FontStyle.Regular)  'グローバルFontを指定してもよい
        If brs Is Nothing Then brs = New SolidBrush(Color.Black)

        Dim txtN As String = System.IO.Path.GetFileNameWithoutExtension(path)
        Dim img As Image = Mj_GetThumbImageRect(path, TW, TH) 'サムネイル取り出し

        ' The canvas is StrH pixels taller than the thumbnail to leave room for the label.
        Dim bmp As Image = New Bitmap(TW, TH + StrH)
        Dim g As Graphics = Graphics.FromImage(bmp)

        '背景白
        g.FillRectangle(System.Drawing.Brushes.LightGray, 0, 0, bmp.Width, bmp.Height)
        '写真貼り付ける
        ' Imageの描画
        g.DrawImage(img, 0, 0, img.Width, img.Height)

        '文字幅測定
        Dim txtSTR As Size = TextRenderer.MeasureText(g, txtN, fnt)
        'ファイル名をセンター下部に表示
        Dim drwX As Integer = CInt((bmp.Width - txtSTR.Width) * 0.5)
        ' The text is centred horizontally and aligned to the bottom edge using its measured size.
        ' Example: a 160x140 tile and text 60x18 gives position 50, 122.
        Dim drwY As Integer = bmp.Height - txtSTR.Height
        'サムネイルの下にファイル名表示
        g.DrawString(txtN, fnt, brs, drwX, drwY)

        txtSTR = Nothing
        img.Dispose()
        img = Nothing
        g.Dispose()
        g = Nothing
        ' The font and brush are disposed and the caller's variables cleared through ByRef, even
        ' when the caller supplied them.
        fnt.Dispose()
        fnt = Nothing
        brs.Dispose()
        brs = Nothing
        ' A full garbage collection runs after each tile.
        GC.Collect() '強制解放開放

        Return bmp

    End Function

    '■カットインパスサムネールｗ作成
    Public Function Mj_ThumbImgStrFile_Pass(ByRef sImg As Image, _
                                            Optional ByRef fnt As Font = Nothing, _
                                            Optional ByRef brs As SolidBrush = Nothing) As Image

        ' Returns a copy of sImg darkened by a translucent black layer with "Pass" centred on it;
        ' sImg itself is not disposed.
        If fnt Is Nothing Then fnt = New Font("メイリオ", 22, FontStyle.Bold)  'グローバルFontを指定してもよい
        If brs Is Nothing Then brs = New SolidBrush(Color.LightGray)
        ' Alpha 150 of 255 lets the thumbnail show faintly through the black overlay.
        Dim bkb As New SolidBrush(Color.FromArgb(150, Color.Black)) '透明加工色

        Dim txtN As String = "Pass"

        Dim bmp As Image = New Bitmap(sImg.Width, sImg.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        '文字幅測定
        Dim txtSTR As Size = TextRenderer.MeasureText(g, txtN, fnt)
        '文字位置の表示座標
        Dim drwX As Integer = CInt((bmp.Width - txtSTR.Width) * 0.5)
        ' Centres the text both ways using its measured size.
        Dim drwY As Integer = CInt((bmp.Height - txtSTR.Height) * 0.5)
        '初期表示のサムネイル
        g.DrawImage(sImg, 0, 0, bmp.Width, bmp.Height)
        'お手がけ見えた色半透明で塗る
        g.FillRectangle(bkb, 0, 0, bmp.Width, bmp.Height)
        'Passの文字を乗せる
        g.DrawString(txtN, fnt, brs, drwX, drwY)

        txtSTR = Nothing
        g.Dispose()
        g = Nothing
        ' As in Mj_ThumbImgStrFile, a caller-supplied font and brush are disposed and cleared
        ' here.
        fnt.Dispose()
        fnt = Nothing
        brs.Dispose()
        brs = Nothing
        bkb.Dispose()
        bkb = Nothing
        GC.Collect() '強制解放開放

        Return bmp

    End Function

    '■長さをピクセル変換
    Public Function Mj_ChengePix_mm(ByVal length As Integer, Optional ByVal Dpi As Integer = 300) As Integer
        ' Converts millimetres to pixels at the given dpi: 100 mm at 300 dpi is 100 / 25.4 * 300,
        ' about 1181.1, giving 1181.
        Mj_ChengePix_mm = CInt((length / 25.4) * Dpi) '25.4は1インチ
    End Function


    '－－－－－－－－－－－－－－－－－－－－－－－－
    '■印刷用イメージ作成（ただし、カットアウト用
    Public Function Make_PrintIMG_To_24RGB_CutOut(ByRef img_path As String, ByVal W As Integer, ByVal H As Integer) As Bitmap
        ' Resizes W and H so the image, keeping its own aspect, covers the requested area on one
        ' side or both, then draws it into a new 24-bit 300-dpi bitmap. Example: 4000x3000 into
        ' 1800x1200 becomes 1800x1350; into 1200x1800 it becomes 2400x1800.
        Dim PrintHiritsu As Single = W / H
        ' The stream is opened before Try, and the Finally below closes it whether or not drawing
        ' succeeds.
        Dim GetImg As Image = Nothing : Dim fs As System.IO.FileStream = System.IO.File.OpenRead(img_path)
        Try
            Dim Bmp As Image = Image.FromStream(fs, False, False)
            Dim Hiritsu As Single = Bmp.Width / Bmp.Height
            If 1 < Hiritsu Then
                If PrintHiritsu < Hiritsu Then
                    W = CInt(H * Hiritsu)
                Else
                    H = CInt(W / Hiritsu)
                End If
            Else
                ' For portrait images the ratio is compared as height over width. Example:
                ' 3000x4000 into 1800x1200 gives 1350x1800; into 1200x1800 it gives 1800x2400.
                PrintHiritsu = H / W '逆になってる
                If PrintHiritsu < Hiritsu Then
                    H = W
                    W = CInt(H * Hiritsu)
                Else
                    W = H
                    H = CInt(W / Hiritsu)
                End If
            End If

            GetImg = MJ_24bitRGB_BMP(W, H)
            Dim g As Graphics = Graphics.FromImage(GetImg)
            g.DrawImage(Bmp, 0, 0, W, H)
            g.Dispose()
            g = Nothing

            Bmp.Dispose()
            Bmp = Nothing
        Finally
            'finallyがなくCloseされてない場合があった
            If fs IsNot Nothing Then fs.Dispose()
        End Try

        ' The bitmap comes from MJ_24bitRGB_BMP, so the cast holds.
        Return CType(GetImg, Bitmap)
    End Function

    '■ カットイン（回転終了しないマスターRGBサイズ作成
    Public Function Make_PrintIMG_To_24RGB_CutIN(ByRef img_path As String, _
                                                 ByVal TW As Integer, _
                                                 ByVal TH As Integer, _
                                                 Optional ByRef SizeHiritsu As Single = 0) As Bitmap 'SizeHiritsuを指定しとかないと
        ' Without SizeHiritsu the image is fitted inside TW x TH at its own aspect; with a
        ' positive SizeHiritsu the work goes to the cropping helper below.
        Dim PS As Image = Nothing
        Dim fs As System.IO.FileStream = System.IO.File.OpenRead(img_path)
        Try
            Dim Bmp As Image = Image.FromStream(fs, False, False)
            Dim Hiritsu As Single = Bmp.Width / Bmp.Height 'クリックで画像サイズ傾倒だす

            If SizeHiritsu > 0 Then
                PS = Make_PrintIMG_To_24RGB_CutIN_print_IN(Bmp, Hiritsu, TW, TH, SizeHiritsu)
            Else

                If 1 < Hiritsu Then
                    ' Example: 4000x3000 into 1800x1200 gives W_H = 1350, more than 1200, so the
                    ' result is 1600x1200.
                    Dim W_H As Integer = CInt(TW / Hiritsu)
                    If W_H > TH Then
                        TW = CInt(TH * Hiritsu)
                    Else
                        TH = W_H
                    End If
                Else
                    ' Example: 3000x4000 into 1800x1200 gives H_W = 900, which fits, so the result
                    ' is 900x1200.
                    Dim H_W As Integer = CInt(TH * Hiritsu)
                    If H_W > TW Then
                        TH = CInt(TW / Hiritsu)
                    Else
                        TW = H_W
                    End If
                End If
                PS = MJ_24bitRGB_BMP(TW, TH)
                Dim g As Graphics = Graphics.FromImage(PS)
                g.DrawImage(Bmp, 0, 0, TW, TH)

                g.Dispose()
                g = Nothing

            End If

            Bmp.Dispose()
            Bmp = Nothing
        Finally
            'finallyがなくCloseされてない場合があった
            If fs IsNot Nothing Then fs.Dispose()
        End Try

        ' PS is Nothing when the helper draws nothing, which happens when TW is not greater than
        ' TH.
        Return CType(PS, Bitmap)

    End Function
    ''' <summary>
    ''' Makes a canvas with aspect SizeHiritsu inside TW x TH and draws the image larger than the
    ''' canvas, centred, so the overflow is cropped. It draws only when TW &gt; TH; otherwise
    ''' Nothing is returned.
    ''' </summary>
    Private Function Make_PrintIMG_To_24RGB_CutIN_print_IN(ByRef img As Image, _
                                                                 ByRef ImgHiritsu As Single,
                                                                 ByVal TW As Integer, ByVal TH As Integer, _
                                                                 ByRef SizeHiritsu As Single) As Bitmap

        Dim dummy As Image = Nothing
        Dim g As Graphics = Nothing
        Dim prb As Single
        Dim Fukan As Single, fW As Integer, fH As Integer

        Dim dIn As Boolean = True
        ' Both statements after Then run only for portrait images: the ratio is flipped to height
        ' over width and dIn is cleared.
        If ImgHiritsu < 1 Then ImgHiritsu = img.Height / img.Width : dIn = False
        prb = TW / TH


        If dIn And 1 < prb Then
            If prb > SizeHiritsu Then
                fH = TH
                fW = CInt(fH * SizeHiritsu)
            Else
                fW = TW
                fH = CInt(fW / SizeHiritsu)
            End If

            dummy = New Bitmap(fW, fH)

            g = Graphics.FromImage(dummy)

            ' Example: canvas 1680x1200 (TW 1800, TH 1200, SizeHiritsu 1.4) with a 4:3 image: df
            ' is about 0.05, so Fukan = 30 and the image is drawn 1680x1260 at y = -30, keeping
            ' 4:3.
            Dim df As Single = SizeHiritsu / ImgHiritsu - 1 '小さいと外おめmalis
            If df > 0 Then
                Fukan = Math.Abs(fH * df * 0.5)
                g.DrawImage(img, 0, CInt(0 - Fukan), fW, CInt(fH + (Fukan * 2)))
            Else
                ' Example: an image ratio of 1.6 on the 1680x1200 canvas gives Fukan = 120, so it
                ' is drawn 1920x1200 at x = -120.
                Fukan = Math.Abs(fW * (ImgHiritsu / SizeHiritsu - 1) * 0.5)
                g.DrawImage(img, CInt(0 - Fukan), 0, CInt(fW + (Fukan * 2)), fH)
            End If

        ElseIf Not dIn And 1 < prb Then

            fH = TH
            ' For portrait images the canvas is upright: TH 1200 and SizeHiritsu 1.4 give a
            ' 857x1200 canvas.
            fW = CInt(TH / SizeHiritsu)

            dummy = New Bitmap(fW, fH)

            g = Graphics.FromImage(dummy)

            Dim df As Single = SizeHiritsu / ImgHiritsu - 1 '小さいと外おめmalis / (倍率)
            If df < 0 Then
                Fukan = Math.Abs(fH * (ImgHiritsu / SizeHiritsu - 1) * 0.5)
                g.DrawImage(img, 0, CInt(0 - Fukan), fW, CInt(fH + (Fukan * 2)))
            Else
                ' Example: image ratio 1.333 on the 857x1200 canvas gives df about 0.05, so the
                ' image is drawn about 900 wide at x = -21, keeping 3:4.
                Fukan = Math.Abs(fW * df * 0.5)
                g.DrawImage(img, CInt(0 - Fukan), 0, CInt(fW + (Fukan * 2)), fH)

            End If

        End If

        If g IsNot Nothing Then
            g.Dispose()
        End If

        Return CType(dummy, Bitmap)
    End Function

    Public Function MJ_24bitRGB_BMP(Optional ByVal W As Integer = 0, _
                                         Optional ByVal H As Integer = 0, _
                                         Optional ByVal IMG As Image = Nothing, _
                                         Optional ByVal wRes As Single = 300, _
                                         Optional ByVal hRes As Single = 300) As Bitmap

        ' With no image and both sizes 0 there is nothing to size, so Nothing is returned.
        If IMG Is Nothing AndAlso W = 0 AndAlso H = 0 Then Return Nothing
        ' IMG supplies only the size; its pixels are not copied into the new bitmap.
        If IMG IsNot Nothing Then W = IMG.Width : H = IMG.Height
        '先に箱だけ作り
        Dim bmp As New Bitmap(W, H, System.Drawing.Imaging.PixelFormat.Format24bppRgb) 'ビットマップオブジェクトを作成
        ' The resolution defaults to 300 dpi both ways, which only sets metadata and leaves the
        ' pixel size unchanged.
        bmp.SetResolution(wRes, hRes)

        Return bmp

    End Function

    '----------------------------------------------------------------------------------
    '■速いビットマップ
    Public Class HiSpeedBitMap
        ''' <summary>
        ''' The wrapped bitmap is the caller's object; this class neither copies nor disposes it.
        ''' </summary>
        Private _bmp As Bitmap = Nothing
        Private _img As System.Drawing.Imaging.BitmapData = Nothing
        Private adr As IntPtr
        Private pos As Integer
        ''' <summary>
        ''' These fields are scratch values shared by every GetPixel and SetPixel call on the
        ''' instance.
        ''' </summary>
        Private b, g, r As Byte

        Public Sub New(ByVal original As Bitmap)
            _bmp = original
        End Sub

        Public Sub BeginAccess()
            ' The bitmap is always locked as 24-bit RGB, whatever its stored format, so the
            ' offsets below can assume 3 bytes per pixel.
            _img = _bmp.LockBits(New Rectangle(0, 0, _bmp.Width, _bmp.Height), Imaging.ImageLockMode.ReadWrite, Imaging.PixelFormat.Format24bppRgb)
            adr = _img.Scan0
        End Sub

        Public Sub EndAccess()
            ' Does nothing when not locked, so an extra call is harmless.
            If _img Is Nothing Then Return

            _bmp.UnlockBits(_img)
            _img = Nothing
            adr = Nothing
        End Sub
        '参考１：
        '●②トゥルーカラーの場合(PixelFormat.Format24bppRgb,PixelFormat.Format32bppRgb)
        '画像イメージの左上から下向きにRGBの順で保持されている
        Public Function GetPixel(ByVal x As Integer, ByVal y As Integer) As Color
            ' Outside BeginAccess and EndAccess the normal Bitmap method is used.
            If _img Is Nothing Then Return _bmp.GetPixel(x, y)

            adr = _img.Scan0
            ' Byte offset of the pixel: for x = 10, y = 2 in a 640-pixel-wide image (stride 1920)
            ' it is 30 + 3840 = 3870.
            pos = x * 3 + _img.Stride * y '参照位置を取得

            '【GetAllPixelが参照する元データ】
            'RGB各カラー０(暗)～255(明)の256段階で指定
            'R= 255,G= 0,B= 0(赤)
            'R= 0,G=128,B= 0(緑)
            'R= 0,G= 0,B=255(青)
            'R=255,G=255,B=255(白)
            'R= 0,G= 0,B= 0(黒)

            'BGRの順で色要素を取得
            b = Runtime.InteropServices.Marshal.ReadByte(adr, pos + 0)
            g = Runtime.InteropServices.Marshal.ReadByte(adr, pos + 1)
            r = Runtime.InteropServices.Marshal.ReadByte(adr, pos + 2)

            Return Color.FromArgb(r, g, b)
        End Function

        Public Sub SetPixel(ByVal x As Integer, ByVal y As Integer, ByVal col As Color)
            ' The write uses the address saved by BeginAccess; outside the locked window the
            ' normal Bitmap method is used.
            If _img Is Nothing Then _bmp.SetPixel(x, y, col) : Return
            pos = x * 3 + _img.Stride * y '参照位置を取得
            '【SetAllPixelが参照する元データをコントロールした場合】

            Runtime.InteropServices.Marshal.WriteByte(adr, pos + 0, col.B)
            ' Bytes are stored blue, green, red; the colour's alpha is dropped because the format
            ' has none.
            Runtime.InteropServices.Marshal.WriteByte(adr, pos + 1, col.G)
            Runtime.InteropServices.Marshal.WriteByte(adr, pos + 2, col.R)
        End Sub

    End Class


End Module
