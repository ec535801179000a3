Imports System.IO
Imports System.Text

Module MJ_ExifReader
#Region "列挙型定義"
    ''' <summary>
    ''' TIFF field type codes. Each value indexes the BCT and TYT tables below, so BCT(ET_URATIONAL)
    ''' is 8 bytes per component.
    ''' </summary>
    Private Const ET_BYTE As Short = 1
    Private Const ET_ASCII As Short = 2
    Private Const ET_USHORT As Short = 3
    Private Const ET_ULONG As Short = 4
    Private Const ET_URATIONAL As Short = 5
    Private Const ET_UNDEFINED As Short = 7
    Private Const ET_LONG As Short = 9
    Private Const ET_RATIONAL As Short = 10
    ''' <summary>
    ''' Tag identifiers as they appear in IFD entries and in the GDI+ PropertyIdList. TH_ExifFile
    ''' compares them with Stc_Exif_P.Tag, and GetExifObj passes them to FncExif.
    ''' </summary>
    Private Const ET_ImageWidth = &H100
    Private Const ET_ImageLength = &H101
    Private Const ET_BitsPerSample = &H102
    Private Const ET_Compression = &H103
    Private Const ET_PhotometricInterpretation = &H106
    Private Const ET_Orientation = &H112
    Private Const ET_SamplesPerPixel = &H115
    Private Const ET_PlanarConfiguration = &H11C
    Private Const ET_YCbCrSubSampling = &H212
    Private Const ET_YCbCrPositioning = &H213
    Private Const ET_XResolution = &H11A
    Private Const ET_YResolution = &H11B
    Private Const ET_ResolutionUnit = &H128
    Private Const ET_StripOffsets = &H111
    Private Const ET_RowsPerStrip = &H116
    Private Const ET_StripByteCounts = &H117
    Private Const ET_JPEGInterchangeFormat = &H201
    Private Const ET_JPEGInterchangeFormatLength = &H202
    Private Const ET_TransferFunction = &H12D
    Private Const ET_WhitePoint = &H13E
    Private Const ET_PrimaryChromaticities = &H13F
    Private Const ET_YCbCrCoefficients = &H211
    Private Const ET_ReferenceBlackWhite = &H214
    Private Const ET_DateTime = &H132
    Private Const ET_ImageDescription = &H10E
    Private Const ET_Make = &H10F
    Private Const ET_Model = &H110
    Private Const ET_Software = &H131
    Private Const ET_Artist = &H13B
    Private Const ET_Copyright = &HD68
    Private Const ET_ExifIFDPointer = &H8769
    Private Const ET_GPSInfoIFDPointer = &H8825
    Private Const ET_ExifVersion = &H9000
    Private Const ET_FlashPixVersion = &HA000
    Private Const ET_ColorSpace = &HA001
    Private Const ET_ComponentsConfiguration = &H9101
    Private Const ET_CompressedBitsPerPixel = &H9102
    Private Const ET_PixelXDimension = &HA002
    Private Const ET_PixelYDimension = &HA003
    Private Const ET_MakerNote = &H927C
    Private Const ET_UserComment = &H9286
    Private Const ET_RelatedSoundFile = &HA004
    Private Const ET_DateTimeOriginal = &H9003
    Private Const ET_DateTimeDigitized = &H9004
    Private Const ET_SubSecTime = &H9290
    Private Const ET_SubSecTimeOriginal = &H9291
    Private Const ET_SubSecTimeDigitized = &H9292
    Private Const ET_ExposureTime = &H829A
    Private Const ET_FNumber = &H829D
    Private Const ET_ExposureProgram = &H8822
    Private Const ET_SpectralSensitivity = &H8824
    Private Const ET_ISOSpeedRatings = &H8827
    Private Const ET_OECF = &H8828
    Private Const ET_ShutterSpeedValue = &H9201
    Private Const ET_ApertureValue = &H9202
    Private Const ET_BrightnessValue = &H9203
    Private Const ET_ExposureBiasValue = &H9204
    Private Const ET_MaxApertureValue = &H9205
    Private Const ET_SubjectDistance = &H9206
    Private Const ET_MeteringMode = &H9207
    Private Const ET_LightSource = &H9208
    Private Const ET_Flash = &H9209
    Private Const ET_FocalLength = &H920A
    Private Const ET_FlashEnergy = &HA20B
    Private Const ET_SpatialFrequencyResponse = &HA20C
    Private Const ET_FocalPlaneXResolution = &HA20E
    Private Const ET_FocalPlaneYResolution = &HA20F
    Private Const ET_FocalPlaneResolutionUnit = &HA210
    Private Const ET_SubjectLocation = &HA214
    Private Const ET_ExposureIndex = &HA215
    Private Const ET_SensingMethod = &HA217
    Private Const ET_FileSource = &HA300
    Private Const ET_SceneType = &HA301
    Private Const ET_CFAPattern = &HA302
    Private Const ET_InteroperabilityIFDPointer = &HA005
    Private Const ET_ThumbData = 20507
    Private Const ET_SOI = &HFFD8
    Private Const ET_EOI = &HFFD9

    ''' <summary>
    ''' Byte order of multi-byte values. II means least significant byte first and MM most
    ''' significant byte first, matching the "4949" and "4D4D" marks kept in Byte_align. The Conv*
    ''' helpers take this value to decide whether to swap bytes.
    ''' </summary>
    Public Enum Endian
        II = 0
        MM = 1
    End Enum

#End Region
#Region "構造体"
    ''' <summary>
    ''' Display values for one image, filled by GetExifObj from GDI+ property items. The strings are
    ''' ValueInString output, and FncStrNuki trims the exposure and aperture strings to the part in
    ''' parentheses.
    ''' </summary>
    Public Structure EXIFREADER
        Dim ExifDate As String      '年月日
        Dim ExifDateTime As String  '年月日時間
        Dim ExifSSpeed As String    'シャッター速度
        Dim ExifFNomber As String   '絞り値
        Dim ExifCompany As String   '会社
        Dim ExifCamera As String    'カメラ
        Dim ExifIso As String       'ISO
        Dim ExifThumb As Image
        Dim ExifBitsPerSample As Integer
    End Structure
    ''' <summary>
    ''' Per-file record held in ExifRead. GetExifObj refreshes it when PropertyExifFileName is set
    ''' to a new path.
    ''' </summary>
    Public Structure OBJECTREADER
        Dim ObjFilePath As String       'ファイルパス
        Dim ObjFileName As String       'ファイル名
        Dim ObjKakutyousi As String     '拡張子
        Dim ObjWidth As Integer         '幅
        Dim ObjHigth As Integer         '高さ
        ''' <summary>
        ''' Pixel count times 0.0001, rounded on assignment to Integer; 4000 by 3000 pixels gives
        ''' 1200.
        ''' </summary>
        Dim ObjGaso As Integer          '画素
        Dim ObjExif As EXIFREADER       'Exifデータ
        Dim ObjThumb As Image
    End Structure
    ''' <summary>
    ''' One 12-byte IFD entry as parsed by SplitTag.
    ''' </summary>
    Public Structure Stc_Exif_P
        Dim Tag As Integer
        Dim Type As Integer
        Dim ValCount As Integer
        ''' <summary>
        ''' ValData keeps the raw 4-byte value field in file order. It is either the value itself
        ''' or, when BCT(Type)*ValCount exceeds 4, an offset from the TIFF header, in which case
        ''' Value holds the bytes found there.
        ''' </summary>
        Dim ValData() As Byte
        Dim Value() As Byte
        ''' <summary>
        ''' Absolute index of the entry's first byte in TH_ExifFile's ByteList, so point + 8 is its
        ''' value field. IfdOverlaps and ConvertByte both rely on this.
        ''' </summary>
        Dim point As Integer
        ''' <summary>
        ''' All 12 raw entry bytes. IfdOverlaps treats entries with ByteValue set as already parsed.
        ''' </summary>
        Dim ByteValue() As Byte
    End Structure
    ''' <summary>
    ''' Parse state of the APP1 segment being rewritten. It lives in the module-level ET_P, so it is
    ''' shared across calls and is reset by TH_ExifFileClear before each file.
    ''' </summary>
    Public Structure STC_Exif_Header
        Dim P() As Stc_Exif_P
        ''' <summary>
        ''' The APP1 length field as four hex digits, e.g. "2000" for 8192 bytes. The length counts
        ''' its own two bytes but not the marker.
        ''' </summary>
        Dim AppSize As String
        Dim APPHeader As String
        Dim TifHeader As String
        Dim ExifHeader As String
        ''' <summary>
        ''' Offset of IFD0 counted from the TIFF header, so its absolute index in ByteList is
        ''' ofsPoint + FastIFDOfs.
        ''' </summary>
        Dim FastIFDOfs As Long
        Dim Byte_align As String
        ''' <summary>
        ''' Index of the TIFF header (the byte-order mark) in the file and in ByteList; every offset
        ''' stored inside the TIFF data is added to it. It is 12 when APP1 directly follows SOI: 2
        ''' SOI bytes + 2 marker bytes + 2 length bytes + 6 identifier bytes.
        ''' </summary>
        Dim ofsPoint As Long
    End Structure
#End Region
    ''' <summary>
    ''' Last image read through PropertyExifFileName; callers read the values GetExifObj stored
    ''' here.
    ''' </summary>
    Public ExifRead As OBJECTREADER '外部イメージリーダー
    Public WriteOnly Property PropertyExifFileName() As String
        Set(ByVal obj As String)
            ' Setting the same path again is ignored, so the file is only reread when the path
            ' changes.
            If obj = ExifRead.ObjFilePath Then Exit Property
            GetExifObj(obj)
        End Set
    End Property

    ''' <summary>
    ''' Prefix written before the TIFF data when the source had other segments before APP1. It holds
    ''' SOI, the APP1 marker, a two-byte length at indices 4 and 5, and six identifier bytes.
    ''' TH_ExifFile writes the length into this shared array, so the value stays until the next such
    ''' call.
    ''' </summary>
    Private JpegExifHader() As Byte = {&HFF, &HD8, &HFF, &HE1, &H0, &H0, 69, 120, 105, 102, &H0, &H0}
    ''' <summary>
    ''' ExifFid is the index in ET_P.P of the ExifIFDPointer entry found by SplitTag, or -1.
    ''' SplitTag resets it before following the pointer, so the Exif sub-IFD is walked once.
    ''' </summary>
    Private ET_P As STC_Exif_Header, ExifFid As Integer
    ''' <summary>
    ''' Bytes per component for each TIFF type code 0 to 12. A code above 12 throws
    ''' IndexOutOfRangeException wherever it is looked up.
    ''' </summary>
    Friend BCT() As Integer = {0, 1, 1, 2, 4, 8, 1, 1, 2, 4, 8, 4, 8}
    ''' <summary>
    ''' Type names indexed by the same codes as BCT.
    ''' </summary>
    Friend TYT() As String = {"", "UByte", "Ascii", "UInt16", "UInt32", "Uint32分数", "SByte", "任意", "Int16", "Int32", "Int32分数", "Single", "Double"}
    ''' <summary>
    ''' Releases the parse state so that SplitTag's ReDim Preserve starts from an empty entry array
    ''' instead of appending to the previous file's entries. The loop zeroes each byte array before
    ''' ET_P = Nothing resets the whole structure to defaults.
    ''' </summary>
    Public Function TH_ExifFileClear() As Boolean
        If ET_P.P IsNot Nothing Then
            For i As Integer = 0 To ET_P.P.Length - 1
                If ET_P.P(i).ValData IsNot Nothing Then
                    Array.Clear(ET_P.P(i).ValData, 0, ET_P.P(i).ValData.Length)
                    ET_P.P(i).ValData = Nothing
                End If
                If ET_P.P(i).Value IsNot Nothing Then
                    Array.Clear(ET_P.P(i).Value, 0, ET_P.P(i).Value.Length)
                    ET_P.P(i).Value = Nothing
                End If
                ET_P.P(i).Tag = Nothing
                ET_P.P(i).Type = Nothing
                ET_P.P(i).ValCount = Nothing
                ET_P.P(i).point = Nothing
            Next
            Array.Clear(ET_P.P, 0, ET_P.P.Length)
            ET_P.P = Nothing
        End If
        ET_P.AppSize = Nothing
        ET_P.APPHeader = Nothing
        ET_P.TifHeader = Nothing
        ET_P.ExifHeader = Nothing
        ET_P.FastIFDOfs = Nothing
        ET_P.Byte_align = Nothing
        ET_P.ofsPoint = Nothing
        ET_P = Nothing
        ExifFid = -1
    End Function
    ''' <summary>
    ''' Copies the APP1 segment of OldImg, patches its pixel dimensions (and optionally its
    ''' thumbnail) to fit NewImg, re-encodes NewImg as JPEG, and writes the APP1 plus the new image
    ''' data to SavePath. Returns False when the source lacks SOI, has no reachable APP1 or has
    ''' unparsable IFDs. It also returns False when a thumbnail is given but the source lacks the
    ''' thumbnail offset or length tag. On success NewImg is disposed and, being ByRef, cleared.
    ''' </summary>
    Public Function TH_ExifFile(ByRef OldImg As String, ByRef NewImg As Image, ByRef SavePath As String, Optional ByRef ThumbImg As Image = Nothing, Optional ByVal Bool As Boolean = False) As Boolean
        ' Without this, SplitTag would append this file's entries after those of the last file.
        TH_ExifFileClear()

        Dim AppSize As Long, allsize As Integer
        Dim OfsPoint As Integer
        Dim ByteList As List(Of Byte), Pramval As Long
        Dim EnCod As System.Drawing.Imaging.Encoder
        Dim EnPram As System.Drawing.Imaging.EncoderParameter
        Dim EnParams As System.Drawing.Imaging.EncoderParameters
        Dim bool_ As Boolean = True
        Dim fst As FileStream = Nothing
        Dim iceninfo As System.Drawing.Imaging.ImageCodecInfo, thumbsize As Integer
        Dim i As Integer, sizeword As String
        Dim st As Stream, sr As BinaryReader = Nothing
        st = Nothing
        ' The stream is opened before the Try, so a failure to open propagates to the caller
        ' instead of returning False.
        st = File.Open(OldImg, FileMode.Open, FileAccess.Read)
        Try

        ' CheckExif consumes the two SOI bytes, so ExifCheck reads from position 2.
        If CheckExif(st) = False Then
            st.Close()
            st.Dispose()
            st = Nothing
            Return False
        End If
        ' The returned position is where the APP1 length field begins. It is 4 when APP1 directly
        ' follows SOI, or later when an APP0 segment is skipped first.
        Dim AppHaderEndPos As Integer = ExifCheck(st)

        If AppHaderEndPos < 0 Then
            st.Close()
            st.Dispose()
            st = Nothing
            bool_ = False
        End If
        If bool_ = False Then Return False

        ExifFid = -1

        ' Reads the big-endian APP1 length as hex text; bytes 20 00 give "2000", i.e. 8192.
        sizeword = Convert10to16(st.ReadByte())
        sizeword &= Convert10to16(st.ReadByte())
        ET_P.AppSize = sizeword
        AppSize = CLng("&H" & sizeword)
        sizeword = ""

        ' Six identifier bytes follow the length; the position after them is the TIFF header,
        ' saved as ofsPoint.
        For ipt As Integer = 1 To 6
            sizeword &= Convert10to16(st.ReadByte())
        Next
        ET_P.ExifHeader = sizeword    'exifヘッダー
        ET_P.ofsPoint = st.Position

        ' Byte-order mark of the TIFF header. Any value other than "4949" or "4D4D" leaves
        ' FastIFDOfs at 0 and makes SplitTag parse nothing, so the call returns False below.
        sizeword = ""
        sizeword = Convert10to16(st.ReadByte())
        sizeword &= Convert10to16(st.ReadByte())
        ET_P.Byte_align = sizeword

        ByteList = New List(Of Byte)
        ' Copies from the file start through the last byte of APP1. AppHaderEndPos is the index of
        ' the length field and AppSize includes those two bytes, so with AppHaderEndPos 4 and
        ' AppSize 8192 this copies indices 0 to 8195.
        st.Seek(0L, SeekOrigin.Begin)
        For ipt As Long = 0 To AppHaderEndPos + AppSize - 1
            ByteList.Add(st.ReadByte())
        Next
        st.Close()
        st.Dispose()
        st = Nothing
        Finally
            If st IsNot Nothing Then st.Dispose() : st = Nothing
        End Try

        ' Skips the 2-byte order mark and the 2-byte magic number to reach the 4-byte IFD0 offset;
        ' II bytes 08 00 00 00 give 8.
        OfsPoint = ET_P.ofsPoint + 4
        ET_P.FastIFDOfs = 0
        If ET_P.Byte_align = "4949" Then
            For i = 0 To 3
                ET_P.FastIFDOfs += (ByteList(OfsPoint) * 256 ^ i)
                OfsPoint += 1
            Next
        End If
        If ET_P.Byte_align = "4D4D" Then
            For i = 3 To 0 Step -1
                ET_P.FastIFDOfs += (ByteList(OfsPoint) * 256 ^ i)
                OfsPoint += 1
            Next
        End If

        Dim taglist As List(Of Byte), ofsjpeg As Integer
        Dim thumpic() As Byte
        Dim ThumbImg_ As Image, tagi As Integer
        Dim tbj As Boolean

        Try
            ' Absolute index of IFD0 within ByteList.
            OfsPoint = ET_P.ofsPoint + ET_P.FastIFDOfs
        Catch ex As Exception
            Return False
        End Try

        Try
            ' SplitTag walks IFD0, its chained IFDs and the Exif sub-IFD into ET_P.P. Index errors
            ' from malformed offsets or type codes land in the Catch.
            SplitTag(ByteList, OfsPoint)
        Catch ex As Exception
            Return False
        End Try
        If ET_P.P Is Nothing Then Return False

        ' Encoder settings shared by both saves. The main image uses the quality in MJ_pram.QR,
        ' while the thumbnail uses 80.
        iceninfo = MJ_Thumb.FncGetEncoderInfo("image/jpeg")
        EnCod = System.Drawing.Imaging.Encoder.Quality
        Pramval = MJ_pram.QR

        ' Thumbnail path: update the dimensions, read the old thumbnail's offset and length, cut
        ' everything from the old thumbnail to the end of APP1, then append a newly encoded
        ' thumbnail.
        If Not ThumbImg Is Nothing Then
            Dim ofsjbin As Integer = 0, sizejbin As Integer = 0
            Dim jpgxpint As Integer = -1
            For i = 0 To ET_P.P.Length - 1
                ' ConvertByte receives ET_P.ofsPoint as Val1, which cancels the ofsPoint it adds,
                ' leaving point + 8 as the value field.
                If ET_PixelXDimension = ET_P.P(i).Tag Then : ConvertByte(ByteList, i, NewImg.Width, ET_P.ofsPoint) : End If
                If ET_PixelYDimension = ET_P.P(i).Tag Then : ConvertByte(ByteList, i, NewImg.Height, ET_P.ofsPoint) : End If
                ' Array.Reverse turns a big-endian value field into little-endian in place, so the
                ' loop can always add byte j times 256^j. The entry's ValData stays reversed
                ' afterwards.
                If ET_JPEGInterchangeFormat = ET_P.P(i).Tag Then
                    tbj = (ET_P.Byte_align = "4D4D") : If tbj Then Array.Reverse(ET_P.P(i).ValData)
                    For j As Integer = 0 To ET_P.P(i).ValData.Length - 1 : ofsjbin += CInt(ET_P.P(i).ValData(j) * 256 ^ j) : Next
                End If

                ' jpgxpint remembers the entry holding the thumbnail length, so ConvertByte can
                ' rewrite it once the new size is known.
                tbj = (ET_JPEGInterchangeFormatLength = ET_P.P(i).Tag) : If tbj Then : jpgxpint = i
                    tbj = (ET_P.Byte_align = "4D4D") : If tbj Then Array.Reverse(ET_P.P(i).ValData)
                    For j As Integer = 0 To ET_P.P(i).ValData.Length - 1 : sizejbin += CInt(ET_P.P(i).ValData(j) * 256 ^ j) : Next
                End If
            Next

            ' Without an offset or a length entry there is no thumbnail slot to replace.
            If ofsjbin = 0 OrElse jpgxpint < 0 Then Return False
            ' allsize starts as the byte count of SOI, marker and APP1 and ends as the bytes from
            ' the old thumbnail to the end of APP1. The 12 is the TIFF header index when APP1
            ' follows SOI directly. Example: AppSize 8192 and thumbnail offset 5000 give 8196 -
            ' 5012 = 3184 bytes removed from index 5012.
            allsize = Convert16to10(ET_P.AppSize) + 4  '全体のファイルサイズを求める
            allsize -= (ofsjbin + 12)                   'ｻｲｽﾞから先頭から後大きい画像の先頭部分をマイナス←ofsjbinはタグからサムネイル開始方法のポイントを数えている
            ByteList.RemoveRange(ofsjbin + ET_P.ofsPoint, allsize)  '先頭部分を削除

            ' TH_FncCenterthumb is called with 160 and 120, and the result is encoded as JPEG at
            ' quality 80.
            ThumbImg_ = New Bitmap(MJ_Thumb.TH_FncCenterthumb(ThumbImg, 160, 120))   '160*120のサムネイル画像をメモリーストリームに書きこむ為に格下げ
            Using MS As New System.IO.MemoryStream
                EnParams = New System.Drawing.Imaging.EncoderParameters(1)
                EnPram = New System.Drawing.Imaging.EncoderParameter(EnCod, 80L)
                EnParams.Param(0) = EnPram
                ThumbImg_.Save(MS, iceninfo, EnParams)  '小さい画像をバイナリーストリームに書き込む
                EnPram.Dispose()
                EnParams.Dispose()

                ' Rewinds and lets CheckExif consume SOI. With FF01 True, ExifCheck then returns
                ' the index of the marker that follows an APP0 segment.
                MS.Seek(0, SeekOrigin.Begin)
                CheckExif(MS)

                ofsjpeg = ExifCheck(MS, , True)
                MS.Seek(0, SeekOrigin.Begin)

                taglist = New List(Of Byte)
                For ipt As Long = 0 To MS.Length - 1
                    taglist.Add(MS.ReadByte())
                Next
                ' Keeps the two SOI bytes and drops everything up to ofsjpeg, removing the
                ' encoder's APP0. Example: an APP0 length of 16 puts the next marker at 20, so 18
                ' bytes go from index 2.
                taglist.RemoveRange(2, ofsjpeg - 2)


                ThumbImg_.Dispose()
                ThumbImg_ = Nothing
                MS.Dispose()

                ' The thumbnail length entry receives the byte count of the stripped JPEG.
                thumbsize = taglist.Count
                ConvertByte(ByteList, jpgxpint, thumbsize, ET_P.ofsPoint)


                ByteList.AddRange(taglist)
                ' The new APP1 length is everything after SOI and marker, i.e. the list size minus
                ' 4. It is stored big-endian at indices 4 and 5, the length field when APP1
                ' follows SOI directly. On a little-endian host 9000 = 0x2328 reverses to 00 00 23
                ' 28, so 23 and 28 are stored.
                thumbsize = ByteList.Count - 4
                sizeword = Hex(thumbsize)
                thumpic = BitConverter.GetBytes(thumbsize)

                If BitConverter.IsLittleEndian Then
                    Array.Reverse(thumpic)
                    ByteList(4) = thumpic(2)
                    ByteList(5) = thumpic(3)
                Else
                    ByteList(4) = thumpic(0)
                    ByteList(5) = thumpic(1)
                End If
                taglist.Clear()
            End Using
        End If

        ' Without a thumbnail only the two pixel-dimension entries change; the old thumbnail bytes
        ' are kept.
        If ThumbImg Is Nothing Then
            Try
                For tagi = 0 To ET_P.P.Length - 1
                    If ET_PixelXDimension = ET_P.P(tagi).Tag Then : ConvertByte(ByteList, tagi, NewImg.Width, ET_P.ofsPoint) : End If
                    If ET_PixelYDimension = ET_P.P(tagi).Tag Then : ConvertByte(ByteList, tagi, NewImg.Height, ET_P.ofsPoint) : End If
                Next
            Catch ex As Exception
                Return False
            End Try
        End If

        Dim jpegfooter As Integer

        ' Encodes the new main image. Its own SOI and APP0 are skipped when writing, so the copied
        ' APP1 is the only header in front of the image data.
        Using MX As New MemoryStream
            EnParams = New System.Drawing.Imaging.EncoderParameters(1)
            EnPram = New System.Drawing.Imaging.EncoderParameter(EnCod, Pramval)
            EnParams.Param(0) = EnPram
            NewImg.Save(MX, iceninfo, EnParams)

            EnPram.Dispose()
            EnParams.Dispose()
            fst = File.Open(SavePath, FileMode.Create)
            Using wt As New BinaryWriter(fst)
                ' When data preceded APP1 in the source (ofsPoint not 12), a fresh prefix is
                ' written followed only by the TIFF bytes from ofsPoint on. The length is TIFF
                ' bytes + 2 length bytes + 6 identifier bytes; 5000 list bytes with ofsPoint 30
                ' give 4978 = 0x1372, stored as 13 72.
                If ET_P.ofsPoint <> 12 Then
                    Dim totalsize As Integer = ByteList.Count - CInt(ET_P.ofsPoint) + 8
                    Dim bs16() As Byte = BitConverter.GetBytes(CLng(totalsize))
                    If BitConverter.IsLittleEndian Then
                        JpegExifHader(4) = bs16(1)
                        JpegExifHader(5) = bs16(0)
                    Else
                        JpegExifHader(4) = bs16(0)
                        JpegExifHader(5) = bs16(1)
                    End If
                    wt.Write(JpegExifHader)    'ExifHeaderTag  送り
                    wt.Write(ByteList.ToArray(), CInt(ET_P.ofsPoint), (ByteList.Count - CInt(ET_P.ofsPoint)))    'exif格納バイト送り

                    ' jpegfooter is the index of the first marker after the encoder's APP0; Write
                    ' needs it to be non-negative.
                    MX.Seek(0, SeekOrigin.Begin)
                    CheckExif(MX)
                    jpegfooter = ExifCheck(MX, , True)
                    wt.Write(MX.ToArray(), jpegfooter, CInt(MX.Length - jpegfooter))
                Else
                    MX.Seek(0, SeekOrigin.Begin)
                    CheckExif(MX)
                    jpegfooter = ExifCheck(MX, , True)
                    wt.Write(ByteList.ToArray())    'exif格納バイト送り
                    wt.Write(MX.ToArray(), jpegfooter, CInt(MX.Length - jpegfooter))
                End If
                wt.Close()
            End Using
            fst.Close()
            fst.Dispose()
            MX.Close()
            MX.Dispose()
        End Using

        ByteList.Clear()
        If Not NewImg Is Nothing Then NewImg.Dispose() : NewImg = Nothing
        Return True
    End Function
    ''' <summary>
    ''' Parses one IFD at absolute index OfsPoint and appends its entries to ET_P.P, then recurses
    ''' into the chained IFD and, once, into the Exif sub-IFD. The two branches differ only in byte
    ''' order. Returns False for a start past the list, a zero entry count, a table running past the
    ''' list, or entries already read; results of nested calls are not checked.
    ''' </summary>
    Private Function SplitTag(ByRef ByteList As List(Of Byte), ByVal OfsPoint As Long) As Boolean
        Dim p1, p2 As Integer
        Dim datalength As Long, TmpTagCount As Integer
        Dim valofs As Long, TagCount As Integer, NextIFD As Long
        Dim l1 As List(Of Byte), valcount As Integer
        Dim p3 As Integer

        If ByteList.Count < OfsPoint Then Return False
        p1 = OfsPoint
        If ET_P.Byte_align = "4D4D" Then 'mm
            TagCount = 0
            For p3 = 1 To 0 Step -1
                TagCount += ByteList(p1) * (256 ^ p3)
                p1 += 1
            Next
            ' Each entry is 12 bytes and a 4-byte next-IFD offset follows, so 2 entries need 28
            ' bytes after the count. IfdOverlaps stops a chain that points back at entries already
            ' read, which would otherwise recurse without end.
            If TagCount = 0 Then Return False
            If p1 + 12L * TagCount + 4 > ByteList.Count OrElse IfdOverlaps(p1, TagCount) Then Return False

            TmpTagCount = 0
            ' New entries go after existing ones. ReDim Preserve keeps earlier IFDs' entries and
            ' zeroes the new slots, which is why Tag, Type and ValCount can be built with +=.
            If Not ET_P.P Is Nothing Then 'Pの構造体が空でない場合はTmpTagCountの値を足して追加する
                TmpTagCount = ET_P.P.Length
                TagCount += ET_P.P.Length
            End If

            ReDim Preserve ET_P.P(TagCount - 1)

            For JPEGvalv As Integer = TmpTagCount To ET_P.P.Length - 1
                l1 = New List(Of Byte)
                ET_P.P(JPEGvalv).point = p1
                For p2 = 1 To 12
                    l1.Add(ByteList(p1))
                    p1 += 1
                Next
                ET_P.P(JPEGvalv).ByteValue = l1.ToArray
                l1.Clear()
                valcount = 0
                For p2 = 1 To 0 Step -1
                    ' Tag, Type and ValCount are read most significant byte first.
                    ET_P.P(JPEGvalv).Tag += (ET_P.P(JPEGvalv).ByteValue(valcount) * (256 ^ p2))
                    valcount += 1
                Next
                For p2 = 1 To 0 Step -1
                    ET_P.P(JPEGvalv).Type += (ET_P.P(JPEGvalv).ByteValue(valcount) * (256 ^ p2))
                    valcount += 1
                Next
                For p2 = 3 To 0 Step -1
                    ET_P.P(JPEGvalv).ValCount += (ET_P.P(JPEGvalv).ByteValue(valcount) * (256 ^ p2))
                    valcount += 1
                Next
                ' ValData holds the four value bytes in file order, undecoded.
                ReDim ET_P.P(JPEGvalv).ValData(3)
                For p2 = 0 To 3
                    ET_P.P(JPEGvalv).ValData(p2) = ET_P.P(JPEGvalv).ByteValue(valcount)
                    valcount += 1
                Next

                ' A value needing more than 4 bytes is stored elsewhere, and the field holds its
                ' offset from the TIFF header. For example, one RATIONAL needs 8 bytes, so 8 bytes
                ' are copied from ofsPoint + offset into Value.
                datalength = BCT(ET_P.P(JPEGvalv).Type) * ET_P.P(JPEGvalv).ValCount
                If datalength > 4 Then
                    valcount = 0
                    valofs = 0
                    For p2 = 3 To 0 Step -1
                        valofs += (ET_P.P(JPEGvalv).ValData(p2) * (256 ^ valcount))
                        valcount += 1
                    Next

                    l1 = New List(Of Byte)
                    For vp As Long = ET_P.ofsPoint + valofs To (ET_P.ofsPoint + valofs + datalength - 1)
                        l1.Add(ByteList(vp))
                    Next
                    ET_P.P(JPEGvalv).Value = l1.ToArray
                    l1.Clear()
                End If
                If ET_P.P(JPEGvalv).Tag = ET_ExifIFDPointer Then
                    ExifFid = JPEGvalv
                End If
            Next
            ' The next-IFD offset is 0 at the end of the chain. An offset that is nonzero and
            ' below the list size is parsed recursively.
            For p3 = 3 To 0 Step -1
                NextIFD += ByteList(p1) * (256 ^ p3)
                p1 += 1
            Next
            If NextIFD > 0 AndAlso NextIFD < ByteList.Count - 1 Then
                SplitTag(ByteList, NextIFD + ET_P.ofsPoint)
            End If
        End If
        'intel
        If ET_P.Byte_align = "4949" Then
            ' Same layout as the branch above, least significant byte first.
            TagCount = 0
            For p3 = 0 To 1
                TagCount += ByteList(p1) * (256 ^ p3)
                p1 += 1
            Next
            If TagCount = 0 Then Return False
            If p1 + 12L * TagCount + 4 > ByteList.Count OrElse IfdOverlaps(p1, TagCount) Then Return False

            TmpTagCount = 0
            If Not ET_P.P Is Nothing Then 'Pの構造体が空でない場合はTmpTagCountの値を足して追加する
                TmpTagCount = ET_P.P.Length
                TagCount += ET_P.P.Length
            End If

            ReDim Preserve ET_P.P(TagCount - 1)

            For JPEGvalv As Integer = TmpTagCount To ET_P.P.Length - 1
                l1 = New List(Of Byte)
                ET_P.P(JPEGvalv).point = p1
                For p3 = 1 To 12
                    l1.Add(ByteList(p1))
                    p1 += 1
                Next
                ET_P.P(JPEGvalv).ByteValue = l1.ToArray
                l1.Clear()
                valcount = 0
                For p3 = 0 To 1
                    ET_P.P(JPEGvalv).Tag += (ET_P.P(JPEGvalv).ByteValue(valcount) * (256 ^ p3))
                    valcount += 1
                Next

                For p3 = 0 To 1
                    ET_P.P(JPEGvalv).Type += (ET_P.P(JPEGvalv).ByteValue(valcount) * (256 ^ p3))
                    valcount += 1
                Next
                For p3 = 0 To 3
                    ET_P.P(JPEGvalv).ValCount += (ET_P.P(JPEGvalv).ByteValue(valcount) * (256 ^ p3))
                    valcount += 1
                Next
                ReDim ET_P.P(JPEGvalv).ValData(3)
                For p2 = 0 To 3
                    ET_P.P(JPEGvalv).ValData(p2) = ET_P.P(JPEGvalv).ByteValue(valcount)
                    valcount += 1
                Next
                datalength = BCT(ET_P.P(JPEGvalv).Type) * ET_P.P(JPEGvalv).ValCount
                If datalength > 4 Then
                    valcount = 0
                    valofs = 0
                    For p3 = 0 To 3
                        valofs += (ET_P.P(JPEGvalv).ValData(p3) * (256 ^ valcount))
                        valcount += 1
                    Next
                    l1 = New List(Of Byte)
                    For vp As Long = ET_P.ofsPoint + valofs To (ET_P.ofsPoint + valofs + datalength - 1)
                        l1.Add(ByteList(vp))
                    Next
                    ET_P.P(JPEGvalv).Value = l1.ToArray
                    l1.Clear()
                End If
                If ET_P.P(JPEGvalv).Tag = ET_ExifIFDPointer Then
                    ExifFid = JPEGvalv
                End If
            Next
            ' Offset of the chained IFD, least significant byte first.
            For p3 = 0 To 3
                NextIFD += CLng(ByteList(p1) * (256 ^ p3))   '大きい方に向かってassing
                p1 += 1                             '次の位置にジャンプ
            Next
            If NextIFD > 0 AndAlso NextIFD < ByteList.Count - 1 Then
                SplitTag(ByteList, NextIFD + ET_P.ofsPoint)
            End If
        End If
        ' ExifFid is module state, so the first call to reach this point after the pointer was
        ' seen follows it, possibly a nested call for a later IFD. Resetting it to -1 before
        ' recursing stops other calls from walking the Exif IFD again.
        If ExifFid > 0 Then
            Dim exifofs As Long = 0, i As Integer
            If ET_P.Byte_align = "4949" Then
                For i = 0 To 3
                    exifofs += CLng(ET_P.P(ExifFid).ValData(i) * (256 ^ i))
                Next
            Else
                Dim ix As Integer = 0
                For i = 3 To 0 Step -1
                    exifofs += CLng(ET_P.P(ExifFid).ValData(i) * (256 ^ ix))
                    ix += 1
                Next
            End If
            ExifFid = -1
            SplitTag(ByteList, exifofs + ET_P.ofsPoint)
        End If
        Return True
    End Function

    ''' <summary>
    ''' True when any entry already parsed occupies bytes in the range start to start + 12*count -
    ''' 1. For start 100 and count 2 that is 100 to 123, so an entry at 112 overlaps. An empty P
    ''' gives False.
    ''' </summary>
    Private Function IfdOverlaps(ByVal start As Long, ByVal count As Integer) As Boolean
        If ET_P.P Is Nothing Then Return False
        Dim last As Long = start + 12L * count
        For Each e As Stc_Exif_P In ET_P.P
            If e.ByteValue IsNot Nothing AndAlso e.point < last AndAlso e.point + 12L > start Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' True only when the next two bytes are FF D8. It consumes one byte when the first is not FF
    ''' and two otherwise, and sets APPHeader to "FFD8" for ExifCheck to extend.
    ''' </summary>
    Private Function CheckExif(ByRef st As Stream, Optional ByRef WriteList As List(Of Byte) = Nothing) As Boolean
        Dim sizeword As String
        sizeword = Convert10to16(st.ReadByte())
        If sizeword = "FF" Then
            sizeword = Convert10to16(st.ReadByte())
            If sizeword = "D8" Then
                ET_P.APPHeader = "FFD8"
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Reads the marker at the current position and returns the position just after an APP1 marker,
    ''' which is the APP1 length field, skipping one APP0 first. With FF01 True, an APP0 followed by
    ''' another marker returns that marker's index; every other first marker gives -1. Hex adds no
    ''' leading zero, but FF, D9, E0 and E1 each give two digits.
    ''' </summary>
    Private Function ExifCheck(ByRef st As Stream, Optional ByRef WriteList As List(Of Byte) = Nothing, Optional ByRef FF01 As Boolean = False) As Long
        Dim FFsize As String
        FFsize = Hex(st.ReadByte())
        FFsize &= Hex(st.ReadByte())


        Select Case FFsize
            Case "FFD9" 'jpeg終端
                Return -1
            Case "FFE1" 'APP1
                ET_P.APPHeader &= "FFE1"
                Return st.Position
            Case "FFE0" 'APP0
                FFsize = ""
                FFsize = Convert10to16(st.ReadByte())
                FFsize &= Convert10to16(st.ReadByte())
                ' The APP0 length includes its own two bytes, already read, so length - 2 is
                ' skipped; 0x0010 skips 14 bytes.
                st.Seek(CLng("&H" & FFsize) - 2, IO.SeekOrigin.Current)
                FFsize = ""
                FFsize = Convert10to16(st.ReadByte())
                FFsize &= Convert10to16(st.ReadByte())
                If FFsize = "FFE1" Then
                    ET_P.APPHeader &= "FFE1"
                    Return st.Position
                ElseIf FF01 = False Then
                    Return -1
                Else
                    Return st.Position - 2  'サービスマーカー探し
                End If

            Case Else
                Return -1
        End Select


    End Function

    ''' <summary>
    ''' Formats one byte as two uppercase hex digits, e.g. 216 gives "D8". CByte throws for values
    ''' outside 0-255, including the -1 that ReadByte returns at end of stream.
    ''' </summary>
    Public Function Convert10to16(ByVal Value As Integer) As String
        Dim BinData() As Byte = {CByte(Value)}
        Return BitConverter.ToString(BinData)
    End Function

    ''' <summary>
    ''' Parses hex text such as "2000" as 8192.
    ''' </summary>
    Private Function Convert16to10(ByVal Value As String) As Integer
        Return CInt("&H" & Value)
    End Function
    ''' <summary>
    ''' Overwrites entry i's inline value field in bytelist with Val, in the file's byte order. Only
    ''' single-count 2- or 4-byte types are written. Any other entry, or a start past the list,
    ''' returns False and leaves the bytes unchanged. The entry's ValData is not touched.
    ''' </summary>
    Private Function ConvertByte(ByRef bytelist As List(Of Byte), ByVal i As Integer, Optional ByVal Val As Integer = 0, Optional ByVal Val1 As Integer = 0) As Boolean
        Dim obj As Object = Val, data() As Byte = Nothing
        Dim cnt As Integer = ET_P.P(i).ValCount
        Dim typelen As Integer = BCT(ET_P.P(i).Type)
        Dim bool As Boolean = BitConverter.IsLittleEndian, bool2 As Boolean = True
        If ET_P.Byte_align = "4D4D" Then
            bool2 = False
        End If

        ' point is already absolute, so with Val1 = ofsPoint this is point + 8, past the 2-byte
        ' tag, 2-byte type and 4-byte count.
        Dim startpoint As Integer = ET_P.P(i).point + ET_P.ofsPoint + 8 - Val1
        If bytelist.Count - 1 < startpoint Then Return False
        ' Bytes are reversed when host and file orders differ. For width 4000 in an MM file on a
        ' little-endian host, A0 0F 00 00 becomes 00 00 0F A0.
        If typelen = 4 Then
            If (cnt > 1) Then Return False
            data = BitConverter.GetBytes(CInt(obj))
            If bool Then
                If bool2 = False Then Array.Reverse(data)
            Else
                If bool2 = True Then Array.Reverse(data)
            End If

            For i2 As Integer = 0 To 3
                bytelist(startpoint + i2) = data(i2)
            Next
            Return True
        End If

        If (typelen = 2) Then
            If (cnt > 1) Then Return False
            ' CShort requires Val to be at most 32767; larger values throw OverflowException.
            data = BitConverter.GetBytes(CShort(obj))
            If bool Then
                If bool2 = False Then Array.Reverse(data)
            Else
                If bool2 = True Then Array.Reverse(data)
            End If
            For i2 As Integer = 0 To 1
                bytelist(startpoint + i2) = data(i2)
            Next
            Return True
        End If
        Return False
    End Function


#Region "Utl"
    ''' <summary>
    ''' Returns the text strictly between the first sarch1 and the next sarch2 after it, or "" if
    ''' either is missing. The +1 assumes sarch1 is one character. For example, " 10/1250(1/125)"
    ''' with "(" and ")" gives "1/125".
    ''' </summary>
    Public Function FncStrNuki(ByVal StrPath As String, ByVal sarch1 As String, ByVal sarch2 As String) As String
        Dim ixn1 As Integer = StrPath.IndexOf(sarch1)
        If ixn1 < 0 Then Return ""
        Dim ixn2 As Integer = StrPath.IndexOf(sarch2, ixn1 + 1)
        If ixn2 < 0 Then Return ""

        Return StrPath.Substring(ixn1 + 1, ixn2 - ixn1 - 1)
    End Function
#End Region

#Region "Exif"
    ''' <summary>
    ''' Reads the size and selected Exif strings through GDI+. The first attempt loads without
    ''' validating image data; any exception falls back to a validating load that keeps only the
    ''' dimensions and blanks the strings. If that load throws ArgumentException, the numbers are
    ''' zeroed and the strings blanked. Finally disposes the bitmap and stream on every path.
    ''' </summary>
    Private Sub GetExifObj(ByVal obj As String)
        If Not ExifRead.ObjThumb Is Nothing Then : ExifRead.ObjThumb.Dispose() : ExifRead.ObjThumb = Nothing : End If
        ExifRead.ObjFilePath = obj
        ExifRead.ObjFileName = IO.Path.GetFileName(obj)
        ExifRead.ObjKakutyousi = IO.Path.GetExtension(obj)

        Dim FST As System.IO.FileStream = Nothing
        Dim bmp As System.Drawing.Image = Nothing
        Try
            FST = System.IO.File.OpenRead(obj)
            bmp = Image.FromStream(FST, False, False)
            ExifRead.ObjWidth = bmp.Width
            ExifRead.ObjHigth = bmp.Height
            ExifRead.ObjGaso = ExifRead.ObjWidth * ExifRead.ObjHigth * 0.0001
            Dim idlist() As Integer = bmp.PropertyIdList
            ExifRead.ObjExif.ExifCamera = FncExif(CType(bmp, Bitmap), ET_Model, idlist)
            ExifRead.ObjExif.ExifCompany = FncExif(CType(bmp, Bitmap), ET_Make, idlist)
            ExifRead.ObjExif.ExifDateTime = FncExif(CType(bmp, Bitmap), ET_DateTimeDigitized, idlist)
            ' Takes the first 10 characters of a "yyyy:MM:dd hh:mm:ss" value and swaps colons for
            ' dots, giving yyyy.MM.dd; an empty value gives "".
            ExifRead.ObjExif.ExifDate = Replace(Left(ExifRead.ObjExif.ExifDateTime, 10), ":", ".")
            ' ValueInString formats rationals as "n/d(reading)", and FncStrNuki keeps only the
            ' reading, such as "2.8" or "1/125".
            ExifRead.ObjExif.ExifFNomber = FncStrNuki(FncExif(CType(bmp, Bitmap), ET_FNumber, idlist), "(", ")")
            ExifRead.ObjExif.ExifIso = FncExif(CType(bmp, Bitmap), ET_ISOSpeedRatings, idlist)
            ExifRead.ObjExif.ExifSSpeed = FncStrNuki(FncExif(CType(bmp, Bitmap), ET_ExposureTime, idlist), "(", ")")
        Catch ex As Exception
            If Not FST Is Nothing Then FST.Dispose() : FST = Nothing
            FST = System.IO.File.OpenRead(obj)
            Try
                bmp = System.Drawing.Image.FromStream(FST, False, True) 'サムネイルだけ読む
            Catch ex2 As System.ArgumentException
                ExifRead.ObjGaso = Nothing
                ExifRead.ObjHigth = Nothing
                ExifRead.ObjWidth = Nothing
                ExifRead.ObjExif.ExifCamera = ""
                ExifRead.ObjExif.ExifCompany = ""
                ExifRead.ObjExif.ExifDate = ""
                ExifRead.ObjExif.ExifFNomber = ""
                ExifRead.ObjExif.ExifIso = ""
                ExifRead.ObjExif.ExifIso = ""
                ExifRead.ObjExif.ExifSSpeed = ""
                Return
            End Try
            ExifRead.ObjHigth = bmp.Height
            ExifRead.ObjWidth = bmp.Width
            ExifRead.ObjGaso = ExifRead.ObjWidth * ExifRead.ObjHigth * 0.0001

            ExifRead.ObjExif.ExifCamera = ""
            ExifRead.ObjExif.ExifCompany = ""
            ExifRead.ObjExif.ExifDate = ""
            ExifRead.ObjExif.ExifFNomber = ""
            ExifRead.ObjExif.ExifIso = ""
            ExifRead.ObjExif.ExifIso = ""
            ExifRead.ObjExif.ExifSSpeed = ""
        Finally
            If Not bmp Is Nothing Then bmp.Dispose() : bmp = Nothing
            If Not FST Is Nothing Then FST.Dispose() : FST = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns the formatted value of tag pi, or "" when the tag is absent or any step throws. The
    ''' index found in Idlist is used directly on PropertyItems, so both arrays must list properties
    ''' in the same order. The component count is Len divided by the type's byte size.
    ''' </summary>
    Private Function FncExif(ByRef bmp As Bitmap, ByRef pi As Integer, ByRef Idlist() As Integer) As String
        'FncExif(bmp, Model, idlist)メタのid番号、属性のid番号、idリストを引数にイメージのExifを読む
        Dim strval As String = ""
        Dim tmpi As Integer
        Try
            tmpi = Array.IndexOf(Of Integer)(Idlist, pi)     '配列からタグ番号と一致する物があるか？
            If tmpi >= 0 Then
                Dim myPropertyItem As System.Drawing.Imaging.PropertyItem = bmp.PropertyItems(tmpi)
                Dim TypeName As String = myPropertyItem.Type.ToString("0")
                Dim B() As Byte = myPropertyItem.Value
                ' Values are always decoded as II here.
                GetByteAndValue(Endian.II, B, myPropertyItem.Type, myPropertyItem.Len / BCT(myPropertyItem.Type), strval)
                Return strval
            Else
                strval = ""
                Return strval
            End If
        Catch ex As Exception
            strval = ""
            Return strval
        End Try
    End Function

    ''' <summary>
    ''' d is the total byte length, BCT(T) times C; 3 SHORTs give 6.
    ''' </summary>
    Friend Sub GetByteAndValue(ByVal E As Endian, ByVal B() As Byte, ByVal T As Integer, ByVal C As Integer, ByRef rV As String)
        Dim d As Integer = BCT(T)
        d = d * C
        ValueInString(E, B, d, T, C, rV)
    End Sub

    ''' <summary>
    ''' Builds rV from C components of type T, each number prefixed by a space, while ASCII and
    ''' undefined types give plain text. Types 6, 11 and 12 and unknown codes leave "".
    ''' </summary>
    Private Sub ValueInString(ByVal E As Endian, ByVal rB() As Byte, ByVal d As Integer, ByVal T As Integer, ByVal C As Integer, ByRef rV As String)
        Dim p As Integer
        Dim s16 As Short
        Dim l32 As Integer
        Dim uv32 As Long
        Dim sr32 As Long
        Dim usr32 As Long
        Dim sr32stri As String
        Dim SR64 As Long
        Dim p1 As String
        Dim dbl As Double
        Dim sn32 As Integer, sd32 As Integer, sq32 As Integer

        rV = ""
        Select Case T
            Case 1 'Byte
                For p = 0 To C - 1
                    s16 = ConvUInt8(rB, (p * 1), E)
                    rV &= " " & s16.ToString("0")
                    ' The check runs after appending, so p = 31 is the last value and at most 32
                    ' are shown.
                    If p > 30 Then Exit For
                Next
            Case 2 'Ascii
                ' d - 1 drops the final byte, the NUL terminator of an Exif ASCII value; 6 bytes
                ' give 5 characters.
                rV = ConvAscii(rB, 0, d - 1)

            Case 3 'Uint16
                For p = 0 To C - 1
                    l32 = ConvUInt16(rB, (p * 2), E)
                    rV &= " " & l32.ToString("0")
                Next

            Case 4 'Uint32
                For p = 0 To C - 1
                    uv32 = ConvUInt32(rB, (p * 4), E)
                    rV &= " " & uv32.ToString("0")
                Next

            ' Unsigned rational. When 0 < n < d it shows "1/" and d \ n, so 10/1250 gives "1/125";
            ' otherwise it shows n / d as Double, so 28/10 gives "2.8". Because / yields Double, a
            ' zero denominator gives Infinity or NaN text instead of an exception.
            Case 5
                For p = 0 To C - 1
                    usr32 = ConvUInt32(rB, p * 8, E)
                    sr32 = ConvUInt32(rB, p * 8 + 4, E)
                    sr32stri = ""

                    If usr32 > 0 AndAlso usr32 < sr32 Then
                        p1 = "1/"
                        SR64 = sr32 \ usr32
                        sr32stri = p1 & SR64.ToString("0")
                    Else
                        dbl = usr32 / sr32
                        sr32stri = dbl.ToString
                    End If
                    rV &= " " & usr32.ToString("0") & "/" & sr32.ToString("0") & "(" & sr32stri & ")"
                Next

            Case 6
            Case 7 'undefined
                ' Undefined data is shown as at most 30 bytes of characters.
                If d > 30 Then d = 30
                rV = ConvAscii(rB, 0, d)
            Case 8 'Int16s
                For p = 0 To C - 1
                    s16 = ConvInt16(rB, (p * 2), E)
                    rV &= " " & s16.ToString("0")
                Next


            Case 9 'Int32s
                For p = 0 To C - 1
                    l32 = ConvInt32(rB, (p * 4), E)
                    rV &= " " & l32.ToString("0")
                Next

            ' Signed rational with the same formatting; a negative numerator takes the decimal
            ' branch, so -1/3 is shown as a decimal.
            Case 10 'Fraction
                For p = 0 To C - 1
                    sn32 = ConvInt32(rB, p * 8, E)
                    sd32 = ConvInt32(rB, p * 8 + 4, E)
                    sr32stri = ""

                    If sn32 > 0 AndAlso sn32 < sd32 Then
                        p1 = "1/"
                        sq32 = sd32 \ sn32
                        sr32stri = p1 & sq32.ToString("0")
                    Else
                        dbl = sn32 / sd32
                        sr32stri = dbl.ToString
                    End If
                    rV &= " " & sn32.ToString("0") & "/" & sd32.ToString("0") & "(" & sr32stri & ")"
                Next


            Case Else
        End Select
    End Sub


#Region "バイナリーズ"
    ''' <summary>
    ''' Widens one byte through a {b, 0} pair, giving 0-255 on a little-endian host; byte order does
    ''' not matter for a single byte.
    ''' </summary>
    Friend Function ConvUInt8(ByVal B() As Byte, ByVal p As Integer, ByVal Endian As Endian) As Short
        Dim b8() As Byte = {B(p), 0}
        Return BitConverter.ToInt16(b8, 0)

    End Function

    ''' <summary>
    ''' II reads in host order, and MM swaps the two bytes first; 01 02 gives 258 on a little-endian
    ''' host.
    ''' </summary>
    Friend Function ConvInt16(ByVal B() As Byte, ByVal p As Integer, ByVal Endian As Endian) As Short
        Dim re As Short
        Select Case Endian
            Case MJ_ExifReader.Endian.II
                re = BitConverter.ToInt16(B, p)
            Case MJ_ExifReader.Endian.MM
                Dim b8() As Byte = {B(p + 1), B(p + 0)}
                re = BitConverter.ToInt16(b8, 0)
        End Select
        Return re
    End Function

    ''' <summary>
    ''' Zeroed high bytes keep the result non-negative, so FF FF gives 65535 instead of -1.
    ''' </summary>
    Friend Function ConvUInt16(ByVal B() As Byte, ByVal p As Integer, ByVal Endian As Endian) As Integer
        Dim B32(3) As Byte
        Select Case Endian
            Case MJ_ExifReader.Endian.II
                B32(0) = B(p + 0)
                B32(1) = B(p + 1)
                B32(2) = &H0
                B32(3) = &H0
            Case MJ_ExifReader.Endian.MM
                B32(0) = B(p + 1)
                B32(1) = B(p + 0)
                B32(2) = &H0
                B32(3) = &H0
        End Select
        Return BitConverter.ToInt32(B32, 0)
    End Function

    ''' <summary>
    ''' II reads in host order, and MM reverses the four bytes first.
    ''' </summary>
    Friend Function ConvInt32(ByVal B() As Byte, ByVal p As Integer, ByVal Endian As Endian) As Integer
        Dim re As Integer
        Select Case Endian
            Case MJ_ExifReader.Endian.II
                re = BitConverter.ToInt32(B, p)
            Case MJ_ExifReader.Endian.MM
                Dim B32(3) As Byte
                B32(0) = B(p + 3)
                B32(1) = B(p + 2)
                B32(2) = B(p + 1)
                B32(3) = B(p + 0)
                re = BitConverter.ToInt32(B32, 0)
        End Select
        Return re
    End Function
    ''' <summary>
    ''' Widening into a Long keeps values above the Int32 range positive, so FF FF FF FF gives
    ''' 4294967295.
    ''' </summary>
    Friend Function ConvUInt32(ByVal B() As Byte, ByVal p As Integer, ByVal Endian As Endian) As Long
        Dim B64(7) As Byte
        Select Case Endian
            Case MJ_ExifReader.Endian.II
                B64(0) = B(p + 0)
                B64(1) = B(p + 1)
                B64(2) = B(p + 2)
                B64(3) = B(p + 3)
                B64(4) = &H0
                B64(5) = &H0
                B64(6) = &H0
                B64(7) = &H0

            Case MJ_ExifReader.Endian.MM
                B64(0) = B(p + 3)
                B64(1) = B(p + 2)
                B64(2) = B(p + 1)
                B64(3) = B(p + 0)
                B64(4) = &H0
                B64(5) = &H0
                B64(6) = &H0
                B64(7) = &H0
        End Select
        Return BitConverter.ToInt64(B64, 0)
    End Function


    ''' <summary>
    ''' Produces one character per byte with a code of 0-255, so multibyte text comes out as
    ''' separate characters; c &lt;= 0 gives "".
    ''' </summary>
    Friend Function ConvAscii(ByVal B() As Byte, ByVal p As Integer, ByVal c As Integer) As String
        If c <= 0 Then Return ""
        Dim str As String = ""
        For i As Integer = 0 To c - 1
            Dim B8(1) As Byte
            B8(0) = B(p + i)


            B8(1) = &H0
            str &= BitConverter.ToChar(B8, 0)
        Next
        Return str
    End Function

    ''' <summary>
    ''' c counts characters of two bytes each, and MM reverses each pair before conversion; c &lt;=
    ''' 0 gives "".
    ''' </summary>
    Friend Function ConvUnicode(ByVal B() As Byte, ByVal p As Integer, ByVal c As Integer, ByVal Endian As Endian) As String
        If c <= 0 Then Return ""
        Dim str As String = ""
        For i As Integer = 0 To c - 1
            Dim B8(1) As Byte
            B8(0) = B(p + i * 2)
            B8(1) = B(p + i * 2 + 1)
            Select Case Endian
                Case MJ_ExifReader.Endian.II
                Case MJ_ExifReader.Endian.MM
                    Array.Reverse(B8)
            End Select
            str &= BitConverter.ToChar(B8, 0)
        Next
        Return str
    End Function

#End Region
#End Region
End Module
