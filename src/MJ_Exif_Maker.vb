' Checks whether a JPEG file carries an Exif APP1 segment as the first step toward building an
' Exif file for a new image. Make_Exif_File opens the source file read-only and hands the same
' stream to CheckExif and then to ExifCheck, so each check continues from where the previous one
' stopped reading. Both helpers record the markers they find in the module-level ET_P.APPHeader.
' CheckExif must run first because it resets that string, and ExifCheck then appends to it.
Imports System.IO
Imports System.Windows.Forms
Module MJ_Exif_Maker
  Structure STC_Exif_Header
    Dim P() As MJ_ExifReader.Stc_Exif_P
    Dim AppSize As String
    Dim APPHeader As String
    Dim TifHeader As String
    Dim ExifHeader As String
    Dim FastIFDOfs As Long
    Dim Byte_align As String
    Dim ofsPoint As Long
  End Structure


#Region "Exifタグ定数"
  ''' <summary>
  ''' Module-wide header state shared by the helpers below; only APPHeader is written here, holding
  ''' marker bytes as hex text such as "FFD8FFE1".
  ''' </summary>
  Dim ET_P As STC_Exif_Header

  ''' <summary>
  ''' TIFF field type codes used in IFD entries: 1 BYTE, 2 ASCII, 3 SHORT, 4 LONG, 5 RATIONAL, 7
  ''' UNDEFINED, 9 signed LONG, 10 signed RATIONAL.
  ''' </summary>
  Const ET_BYTE As Int16 = 1
  Const ET_ASCII As Int16 = 2
  Const ET_USHORT As Int16 = 3
  Const ET_ULONG As Int16 = 4
  Const ET_URATIONAL As Int16 = 5
  Const ET_UNDEFINED As Int16 = 7
  Const ET_LONG As Int16 = 9
  Const ET_RATIONAL As Int16 = 10
#Region "IFD0フィールド"
  Const ET_ImageWidth As Integer = &H100
  Const ET_ImageLength As Integer = &H101
  Const ET_BitsPerSample As Integer = &H102
  Const ET_Compression As Integer = &H103
  Const ET_PhotometricInterpretation As Integer = &H106
  Const ET_Orientation As Integer = &H112
  Const ET_SamplesPerPixel As Integer = &H115
  Const ET_PlanarConfiguration As Integer = &H11C
  Const ET_YCbCrSubSampling As Integer = &H212
  Const ET_YCbCrPositioning As Integer = &H213
  Const ET_XResolution As Integer = &H11A
  Const ET_YResolution As Integer = &H11B
  Const ET_ResolutionUnit As Integer = &H128

  Const ET_StripOffsets As Integer = &H111
  Const ET_RowsPerStrip As Integer = &H116
  Const ET_StripByteCounts As Integer = &H117

  Const ET_JPEGInterchangeFormat As Integer = &H201
  Const ET_JPEGInterchangeFormatLength As Integer = &H202

  Const ET_TransferFunction As Integer = &H12D
  Const ET_WhitePoint As Integer = &H13E
  Const ET_PrimaryChromaticities As Integer = &H13F
  Const ET_YCbCrCoefficients As Integer = &H211
  Const ET_ReferenceBlackWhite As Integer = &H214

  Const ET_DateTime As Integer = &H132
  Const ET_ImageDescription As Integer = &H10E
  Const ET_Make As Integer = &H10F
  Const ET_Model As Integer = &H110
  Const ET_Software As Integer = &H131
  Const ET_Artist As Integer = &H13B
  Const ET_Copyright As Integer = &HD68

  Const ET_ExifIFDPointer As Integer = &H8769
  Const ET_GPSInfoIFDPointer As Integer = &H8825

#End Region

#Region "Exif IFDのフィールド"
  Const ET_ExifVersion As Integer = &H9000
  Const ET_FlashPixVersion As Integer = &HA000
  Const ET_ColorSpace As Integer = &HA001
  Const ET_ComponentsConfiguration As Integer = &H9101
  Const ET_CompressedBitsPerPixel As Integer = &H9102
  Const ET_PixelXDimension As Integer = &HA002
  Const ET_PixelYDimension As Integer = &HA003
  Const ET_MakerNote As Integer = &H927C
  Const ET_UserComment As Integer = &H9286
  Const ET_RelatedSoundFile As Integer = &HA004
  Const ET_DateTimeOriginal As Integer = &H9003
  Const ET_DateTimeDigitized As Integer = &H9004
  Const ET_SubSecTime As Integer = &H9290
  Const ET_SubSecTimeOriginal As Integer = &H9291
  Const ET_SubSecTimeDigitized As Integer = &H9292

  Const ET_ExposureTime As Integer = &H829A
  Const ET_FNumber As Integer = &H829D
  Const ET_ExposureProgram As Integer = &H8822
  Const ET_SpectralSensitivity As Integer = &H8824
  Const ET_ISOSpeedRatings As Integer = &H8827
  Const ET_OECF As Integer = &H8828
  Const ET_ShutterSpeedValue As Integer = &H9201
  Const ET_ApertureValue As Integer = &H9202
  Const ET_BrightnessValue As Integer = &H9203
  Const ET_ExposureBiasValue As Integer = &H9204
  Const ET_MaxApertureValue As Integer = &H9205
  Const ET_SubjectDistance As Integer = &H9206
  Const ET_MeteringMode As Integer = &H9207
  Const ET_LightSource As Integer = &H9208
  Const ET_Flash As Integer = &H9209
  Const ET_FocalLength As Integer = &H920A
  Const ET_FlashEnergy As Integer = &HA20B
  Const ET_SpatialFrequencyResponse As Integer = &HA20C
  Const ET_FocalPlaneXResolution As Integer = &HA20E
  Const ET_FocalPlaneYResolution As Integer = &HA20F
  Const ET_FocalPlaneResolutionUnit As Integer = &HA210
  Const ET_SubjectLocation As Integer = &HA214
  Const ET_ExposureIndex As Integer = &HA215
  Const ET_SensingMethod As Integer = &HA217
  Const ET_FileSource As Integer = &HA300
  Const ET_SceneType As Integer = &HA301
  Const ET_CFAPattern As Integer = &HA302

  Const ET_InteroperabilityIFDPointer As Integer = &HA005
#End Region

#Region "サムネイルフィールド"
  Const ET_ThumbData As Integer = &H501B

  ''' <summary>
  ''' JPEG start-of-image and end-of-image marker values.
  ''' </summary>
  Const ET_SOI As Integer = &HFFD8
  Const ET_EOI As Integer = &HFFD9
#End Region
#End Region

#Region "Exif補助ファイル作成"
  ''' <summary>
  ''' The stream is closed on every branch before returning; the ExifCheck result only decides
  ''' whether Boo is cleared, and the function result is assigned only on the non-JPEG path.
  ''' </summary>
  Public Function Make_Exif_File(ByRef OldImg As String, ByRef NewImg As Image, ByRef SavePath As String, Optional ByRef ThumbImg As Image = Nothing, Optional ByVal Bool As Boolean = Nothing) As Boolean

    Dim Boo As Boolean = True
    Dim f_fs As FileStream = Nothing

    Dim Exif_P As Integer

    Dim st As Stream
    Dim br As BinaryReader = Nothing
    st = Nothing
    st = File.Open(OldImg, FileMode.Open, FileAccess.Read)
    Dim l_Buffer As List(Of Byte) = Nothing
    Dim Ok As Boolean
    ' The stream starts at offset 0, so CheckExif examines the first two bytes of the file.
    If CheckExif(st, l_Buffer) = False Then
      st.Close()
      st.Dispose()
      st = Nothing
      Make_Exif_File = False
    Else
      l_Buffer = Nothing
      Ok = False
      ' Ok is False here, so ExifCheck reports -1 rather than a fallback position when no APP1
      ' follows APP0.
      Exif_P = ExifCheck(st, l_Buffer, Ok)
      If Exif_P < 0 Then
        st.Close()
        st.Dispose()
        st = Nothing
        Boo = False
      Else
        st.Close()
        st.Dispose()
        st = Nothing
      End If
    End If
  End Function

  Private Function CheckExif(ByRef st As Stream, Optional ByRef WriteList As List(Of Byte) = Nothing) As Boolean
    ' A JPEG begins with bytes FF D8; both are compared as two-character hex text, and a mismatch
    ' on either byte returns False.
    If MJ_ExifReader.Convert10to16(st.ReadByte()) = "FF" Then
      If MJ_ExifReader.Convert10to16(st.ReadByte()) = "D8" Then

        ' Assigning rather than appending resets the accumulated marker text for a new file.
        ET_P.APPHeader = "FFD8"
        Return True
      End If
    End If
    Return False
  End Function

  ''' <summary>
  ''' Returns the stream offset just after an APP1 (FFE1) marker, which is the start of its length
  ''' field, or -1 if no APP1 is found in the expected place. Only APP1 directly after SOI, or after
  ''' a single APP0, is accepted.
  ''' </summary>
  Private Function ExifCheck(ByRef st As Stream, Optional ByRef WriteList As List(Of Byte) = Nothing, Optional ByRef FF01 As Boolean = False) As Long
    Dim sTemp As String
    ' Hex gives no leading zero, but every marker matched below has bytes of at least &H10. At end
    ' of stream ReadByte returns -1, whose Hex text matches no case.
    sTemp = Hex(st.ReadByte())
    sTemp = sTemp & Hex(st.ReadByte())
    Select Case sTemp
      Case "FFD9"
        Return -1
      Case "FFE1"
        ET_P.APPHeader = ET_P.APPHeader & "FFE1"
        ' With APP1 directly after SOI at offsets 0-1, the marker occupies offsets 2-3 and this
        ' returns 4.
        Return st.Position
      Case "FFE0"
        sTemp = ""
        sTemp = MJ_ExifReader.Convert10to16(st.ReadByte())
        sTemp = sTemp & MJ_ExifReader.Convert10to16(st.ReadByte())
        ' The big-endian segment length counts its own two bytes, so the seek skips length-2. For
        ' example, length 0x0010 at offsets 4-5 moves the stream to 20, where the next marker
        ' should begin.
        st.Seek(CType("&H" & sTemp, Long) - 2, SeekOrigin.Current)
        sTemp = ""
        sTemp = MJ_ExifReader.Convert10to16(st.ReadByte())
        sTemp = sTemp & MJ_ExifReader.Convert10to16(st.ReadByte())
        If sTemp = "FFE1" Then
          ET_P.APPHeader = ET_P.APPHeader & "FFE1"
          ' Continuing that example, FFE1 read at offsets 20-21 gives a return value of 22.
          Return st.Position
        Else
          If FF01 = False Then
            Return -1
          Else
            ' When FF01 is True, backs up over the two marker bytes just read, so the caller gets
            ' the offset of the marker that follows APP0.
            Return st.Position - 2
          End If
        End If
      Case Else
        Return -1
    End Select
  End Function
#End Region

End Module
