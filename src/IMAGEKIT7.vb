' Declares the managed side of a set of native imaging libraries: value structures laid out to
' match native records, one callback delegate type, and Declare entry points grouped by DLL for
' core image handling, effects, file input and output, printing, scanning, raster-to-vector and
' vector work. Images move between calls as Integer handles returned by loaders or creators and
' passed on to effect, save, print and conversion routines. Many routines also take a
' WindowProcDelegate callback together with Caption, Message and Button strings. Structures with
' array fields need their Initialize method first, because VB leaves array fields in a Structure
' as Nothing. The managed side keeps no state of its own; whatever persists between calls, such as
' the value IKGetErrorStatus reports, lives inside the native libraries.
Imports System.Runtime.InteropServices

''' <summary>
''' Members of a VB Module are shared and visible without qualification across the project, so every
''' structure and Declare below can be used by its plain name, for example IKFileLoad(...), with no
''' instance to create.
''' </summary>
Module IMAGEKIT7

#Region "Value & Structure"

    ''' <summary>
    ''' Carries pixel state between IKStartDibAccess, IKGetDibPixel, IKSetDibPixel and
    ''' IKEndDibAccess, all of which take it ByRef. IKSetDibPixel has no colour parameter, so any
    ''' colour it receives must come through the Pal, Red, Green and Blue fields here. Fields
    ''' declared with Dim inside a Structure are Public, and the default sequential layout fixes the
    ''' order the native side sees.
    ''' </summary>
    Public Structure IKDIB_INFO

        ''' <summary>
        ''' Each Byte takes one byte in sequential layout, so Pal, Red, Green and Blue sit at the
        ''' first four offsets ahead of Reserved; reordering or retyping them changes what the
        ''' native side reads at each position.
        ''' </summary>
        Dim Pal As Byte
        Dim Red As Byte
        Dim Green As Byte
        Dim Blue As Byte
        ''' <summary>
        ''' VBFixedArray(127) sets an upper bound of 127, which means 128 elements (0 to 127). The
        ''' attribute only describes the bound for VB's fixed-record file functions and allocates
        ''' nothing, so the array is Nothing until Initialize runs.
        ''' </summary>
        <VBFixedArray(127)> Public Reserved() As Byte

        ''' <summary>
        ''' Must run before the structure is used, because a Structure cannot allocate an array
        ''' field in its declaration. ReDim Reserved(127) creates 128 zeroed bytes, matching the
        ''' VBFixedArray bound.
        ''' </summary>
        Public Sub Initialize()
            ReDim Reserved(127)
        End Sub

    End Structure

    ''' <summary>
    ''' Holds one image directory's descriptive tags. EXIF_INFO embeds two of these, one for the
    ''' main image and one for the thumbnail, and IKJpegExifInfo fills them through it. Text fields
    ''' are inline Char arrays of fixed SizeConst length, each followed by a Short that the existing
    ''' comments name as its length; read only that many characters instead of the whole buffer.
    ''' </summary>
    Public Structure IMAGE_TAG

        ''' <summary>
        ''' Short fields are 16 bits and Integer fields 32 bits. The mix of sizes is part of the
        ''' native record, so changing any field's type moves the offset of every field after it.
        ''' </summary>
        Dim Compression As Short '// Compression Scheme
        Dim Orientation As Short '// Orientation Of Image
        Dim YCbCrPositioning As Short '// Y And C Positioning
        ''' <summary>
        ''' A two-element Integer array (bounds 0 to 1) allocated only by Initialize. Two slots
        ''' match the numerator-and-denominator form EXIF uses for rational values such as
        ''' resolution.
        ''' </summary>
        <VBFixedArray(1)> Dim XResolution() As Integer '// X Resolution Of Image
        <VBFixedArray(1)> Dim YResolution() As Integer '// Y Resolution Of Image
        Dim ResolutionUnit As Short '// Unit Of X And Y Resolution
        ''' <summary>
        ''' SizeConst 20 makes the marshaler copy exactly 20 characters inline. That holds the
        ''' 19-character EXIF date-time text plus a terminator.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20), VBFixedString(20)> Dim [DateTime] As Char() '// File Change Date And Time
        ''' <summary>
        ''' A 1024-character inline buffer. Under the default Ansi character set for structures,
        ''' each Char marshals as one byte, so this field alone takes 1024 bytes of the native
        ''' record.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1024), VBFixedString(1024)> Dim ImageDescription As Char() '// Image Title
        ''' <summary>
        ''' Only the first ImageDescriptionLen characters of the buffer carry the text; the
        ''' remaining slots up to 1024 are not part of the value.
        ''' </summary>
        Dim ImageDescriptionLen As Short '// Image Title Length
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1024), VBFixedString(1024)> Dim Make As Char() '// Image Input Equipment Manufacturer
        Dim MakeLen As Short '// Image Input Equipment Manufacturer Length
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1024), VBFixedString(1024)> Dim Model As Char() '// Image Input Equipment Model
        Dim ModelLen As Short '// Image Input Equipment Model Length
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1024), VBFixedString(1024)> Dim Software As Char() '// Software Used
        Dim SoftwareLen As Short '// Software Used Length
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1024), VBFixedString(1024)> Dim Artist As Char() '// Creator Of Image
        Dim ArtistLen As Short '// Creator Of Image Length
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1024), VBFixedString(1024)> Dim Copyright As Char() '// Copyright Holder
        Dim CopyrightLen As Short '// Copyright Holder Length
        ''' <summary>
        ''' Stored as a 32-bit Integer, the same form the Declare functions below use for image
        ''' handles.
        ''' </summary>
        Dim ThumbImageHandle As Integer '// Thumbnail Image Handle

        ''' <summary>
        ''' Allocates both two-element resolution arrays; without this call they stay Nothing.
        ''' EXIF_INFO.Initialize calls it for both of its IMAGE_TAG fields.
        ''' </summary>
        Public Sub Initialize()
            ReDim XResolution(1)
            ReDim YResolution(1)
        End Sub

    End Structure

    ''' <summary>
    ''' The Exif-specific part of EXIF_INFO. Char-array fields are copied inline at their SizeConst
    ''' length, the &lt;VBFixedArray(1)&gt; Integer arrays are two-slot values allocated only by
    ''' Initialize, and the Byte and Short scalars complete the native record in declared order.
    ''' </summary>
    Public Structure EXIF_TAG

        ''' <summary>
        ''' Five characters, which holds the four-character EXIF version text plus a terminator.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5), VBFixedString(5)> Dim Exif_Version As Char() '// Exif Version
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5), VBFixedString(5)> _
        Dim FlashPix_Version As Char() '// Supported FlashPix Version
        Dim ColorSpace As Short '// Color Space Information
        Dim PixelXDimension As Integer ' // Valid Image Width
        Dim PixelYDimension As Integer ' // Valid Image Height
        ''' <summary>
        ''' Also five characters, holding the four component codes EXIF defines plus a terminator.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5), VBFixedString(5)> Dim ComponentsConfiguration As Char() '// Meaning Of Each Component
        ''' <summary>
        ''' Like every &lt;VBFixedArray(1)&gt; field in this structure, it has two slots, fitting
        ''' the EXIF rational form of a numerator and a denominator.
        ''' </summary>
        <VBFixedArray(1)> Dim CompressedBitsPerPixel() As Integer '// Image Compression Mode
        ''' <summary>
        ''' A maker note longer than 1024 characters cannot fit this inline buffer; MakerNoteLen
        ''' tells how much of it is in use.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1024), VBFixedString(1024)> Dim MakerNote As Char() ' // Manufactur Notes
        Dim MakerNoteLen As Short '// MakerNote Length
        ''' <summary>
        ''' UserComment has its own length field and a separate UserCommentID, so the character-code
        ''' prefix and the comment text arrive in different fields.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1024), VBFixedString(1024)> Dim UserComment As Char() '// User Comments
        Dim UserCommentLen As Short '// UserComment Length
        ''' <summary>
        ''' Eight characters, the size of the character-code prefix EXIF places before UserComment
        ''' text.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8), VBFixedString(8)> Dim UserCommentID As Char() '// UserComment Character Code ID
        ''' <summary>
        ''' DateTimeOriginal and DateTimeDigitized reuse the 20-character date-time size of
        ''' IMAGE_TAG.DateTime.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20), VBFixedString(20)> Dim DateTimeOriginal As Char() '// Date And Time Of Original Data Generation
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20), VBFixedString(20)> Dim DateTimeDigitized As Char() '// Date And Time Of Digital Data Generation
        ''' <summary>
        ''' The three SubSecTime fields are 10 characters each and supplement the three date-time
        ''' fields by name: SubSecTime for IMAGE_TAG.DateTime, SubSecTimeOriginal for
        ''' DateTimeOriginal and SubSecTimeDigitized for DateTimeDigitized.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10), VBFixedString(10)> Dim SubSecTime As Char() '// DateTime Supplemental Information
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10), VBFixedString(10)> Dim SubSecTimeOriginal As Char() '// DateTimeOriginal Supplemental Information
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10), VBFixedString(10)> Dim SubSecTimeDigitized As Char() '// DateTimeDigitized Supplemental Information
        ''' <summary>
        ''' ExposureTime through SubjectDistance are seven consecutive two-slot arrays, and
        ''' Initialize allocates them in the same order.
        ''' </summary>
        <VBFixedArray(1)> Dim ExposureTime() As Integer '// Exposure Time
        <VBFixedArray(1)> Dim ShutterSpeedValue() As Integer '// Shutter Speed Value
        <VBFixedArray(1)> Dim ApertureValue() As Integer '// Aperture Value
        <VBFixedArray(1)> Dim BrightnessValue() As Integer '// Brightness Value
        <VBFixedArray(1)> Dim ExposureBiasValue() As Integer '   // Exposure Bias Value
        <VBFixedArray(1)> Dim MaxApertureValue() As Integer '// Maximum Land Aperture
        <VBFixedArray(1)> Dim SubjectDistance() As Integer '// Distance To Subject
        ''' <summary>
        ''' MeteringMode, LightSource and Flash are single Shorts rather than arrays, so they need
        ''' no allocation.
        ''' </summary>
        Dim MeteringMode As Short '// Metering Mode
        Dim LightSource As Short '// Light Source
        Dim Flash As Short '// Flash
        <VBFixedArray(1)> Dim FocalLength() As Integer '// Lens Focal Length
        <VBFixedArray(1)> Dim FNumber() As Integer '// F Number
        Dim ExposureProgram As Short '// Exposure Program 
        ''' <summary>
        ''' SpectralSensitivity is the third 1024-character text buffer in this structure and, like
        ''' the others, is paired with a Short length.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1024), VBFixedString(1024)> _
        Dim SpectralSensitivity As Char() '// Spectral Sensitivity 
        Dim SpectralSensitivityLen As Short '// SpectralSensitivity Length
        ''' <summary>
        ''' A single Short, so one rating per record can be carried.
        ''' </summary>
        Dim ISOSpeedRatings As Short '// ISO Speed Rating
        <VBFixedArray(1)> Dim FlashEnergy() As Integer  '// Flash Energy
        <VBFixedArray(1)> Dim FocalPlaneXResolution() As Integer ' // Focal Plane X Resolution
        <VBFixedArray(1)> Dim FocalPlaneYResolution() As Integer '// Focal Plane Y Resolution
        Dim FocalPlaneResolutionUnit As Short '// Focal Plane Resolution Unit
        ''' <summary>
        ''' As Shorts, SubjectLocationX and SubjectLocationY can hold coordinates up to 32767.
        ''' </summary>
        Dim SubjectLocationX As Short  '// Location Of Main Object (X)
        Dim SubjectLocationY As Short  '// Location Of Main Object (Y)
        <VBFixedArray(1)> Dim ExposureIndex() As Integer '// Exposure Index
        Dim SensingMethod As Short '// Image Sensor Types
        ''' <summary>
        ''' FileSource and SceneType are single Bytes at the end of the record. Any padding after
        ''' them comes from the marshaler's sequential layout rules, not from these declarations.
        ''' </summary>
        Dim FileSource As Byte '// Input Image Sources
        Dim SceneType As Byte  '// Image Color System

        ''' <summary>
        ''' Allocates all fourteen two-element arrays declared with VBFixedArray(1). Any new array
        ''' field added to this structure must also get a ReDim here, or it stays Nothing.
        ''' </summary>
        Public Sub Initialize()
            ReDim CompressedBitsPerPixel(1)
            ReDim ExposureTime(1)
            ReDim ShutterSpeedValue(1)
            ReDim ApertureValue(1)
            ReDim BrightnessValue(1)
            ReDim ExposureBiasValue(1)
            ReDim MaxApertureValue(1)
            ReDim SubjectDistance(1)
            ReDim FocalLength(1)
            ReDim FNumber(1)
            ReDim FlashEnergy(1)
            ReDim FocalPlaneXResolution(1)
            ReDim FocalPlaneYResolution(1)
            ReDim ExposureIndex(1)
        End Sub

    End Structure

    ''' <summary>
    ''' The GPS part of EXIF_INFO. Hemisphere letters are short Char arrays, and each angle is split
    ''' into degree, minute and second two-slot arrays, followed by an altitude pair.
    ''' </summary>
    Public Structure GPS_TAG

        ''' <summary>
        ''' Five characters, the same size as the EXIF and FlashPix version fields.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5), VBFixedString(5)> Dim GPS_Version As Char() '// GPS Format Version
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16), VBFixedString(16)> Dim MapDatum As Char() '// Map Datum Information
        ''' <summary>
        ''' Two characters: one reference letter plus a terminator, as EXIF stores latitude and
        ''' longitude references.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2), VBFixedString(2)> Dim Latitude As Char() '// North Or South Latitude
        ''' <summary>
        ''' Degrees, minutes and seconds are separate two-slot arrays rather than one array, so each
        ''' part is its own rational pair.
        ''' </summary>
        <VBFixedArray(1)> Dim LatitudeD() As Integer  '// Latitude (Degrees)
        <VBFixedArray(1)> Dim LatitudeM() As Integer  '// Latitude (Minutes)
        <VBFixedArray(1)> Dim LatitudeS() As Integer   '// Latitude (Seconds)
        ''' <summary>
        ''' The longitude reference and its three parts mirror the latitude fields in the same order
        ''' and types.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2), VBFixedString(2)> Dim Longitude As Char()  '// East Or West Longitude
        <VBFixedArray(1)> Dim LongitudeD() As Integer '// Longitude (Degrees)
        <VBFixedArray(1)> Dim LongitudeM() As Integer '// Longitude (Minutes)
        <VBFixedArray(1)> Dim LongitudeS() As Integer    ' // Longitude (Seconds)
        <VBFixedArray(1)> Dim Altitude() As Integer   '// Altitude (Meters)

        ''' <summary>
        ''' Allocates the seven two-element Integer arrays; the Char-array fields are left as they
        ''' are.
        ''' </summary>
        Public Sub Initialize()
            ReDim LatitudeD(1)
            ReDim LatitudeM(1)
            ReDim LatitudeS(1)
            ReDim LongitudeD(1)
            ReDim LongitudeM(1)
            ReDim LongitudeS(1)
            ReDim Altitude(1)
        End Sub

    End Structure

    ''' <summary>
    ''' The record filled by IKJpegExifInfo (from a file name) and IKJpegExifInfoMem (from a
    ''' handle). Its four members are structures stored inline, so the whole tree is one value that
    ''' is copied as a unit on assignment.
    ''' </summary>
    Public Structure EXIF_INFO
        ''' <summary>
        ''' The main-image and thumbnail records share the IMAGE_TAG type, so both carry a
        ''' ThumbImageHandle slot.
        ''' </summary>
        Dim MainImageInfo As IMAGE_TAG '// Main Image Information
        Dim ThumbImageInfo As IMAGE_TAG '// Thumbnail Image Information
        Dim ExifInfo As EXIF_TAG  '/ Exif-Specific Infomation
        Dim GPSInfo As GPS_TAG '// GPS Infomation

        ''' <summary>
        ''' Calls Initialize on each field through Me, which acts on the stored fields themselves.
        ''' Because structures are value types, copying a member into a local first (Dim t =
        ''' info.GPSInfo : t.Initialize()) would allocate arrays on the copy and leave info
        ''' unchanged.
        ''' </summary>
        Public Sub Initialize()
            Me.MainImageInfo.Initialize()
            Me.ThumbImageInfo.Initialize()
            Me.ExifInfo.Initialize()
            Me.GPSInfo.Initialize()
        End Sub

    End Structure


    ''' <summary>
    ''' Filled ByRef by IKFileType (from a file name) and IKFileTypeMem (from a handle) for a given
    ''' Page. Timestamps are split into six Shorts per event instead of a DateTime, so the caller
    ''' combines CreationTimeYear through CreationTimeSecond itself.
    ''' </summary>
    Public Structure IKFILE_INFO
        ''' <summary>
        ''' BitCount is a Short here and in IKIMAGE_INFO, matching the Short BitCount argument of
        ''' IKCreateImage and IKGetImageHandle-style calls such as IKGetImageFromHdc.
        ''' </summary>
        Dim BitCount As Short
        Dim Xdpi As Integer
        Dim Ydpi As Integer
        Dim Width As Integer
        Dim Height As Integer
        Dim WidthByte As Integer
        Dim ImageSize As Integer
        Dim FileType As Short
        Dim Interlace As Short
        Dim MaxPage As Short
        Dim FileSize As Integer
        ''' <summary>
        ''' A 2048-character inline comment buffer, twice the size of the EXIF text fields;
        ''' CommentLen gives the used length.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2048), VBFixedString(2048)> Dim Comment As Char()
        Dim CommentLen As Short
        ''' <summary>
        ''' Creation, last-access and last-write times each use the same six-Short pattern, ordered
        ''' from year to second.
        ''' </summary>
        Dim CreationTimeYear As Short
        Dim CreationTimeMonth As Short
        Dim CreationTimeDay As Short
        Dim CreationTimeHour As Short
        Dim CreationTimeMinute As Short
        Dim CreationTimeSecond As Short
        Dim LastAccessTimeYear As Short
        Dim LastAccessTimeMonth As Short
        Dim LastAccessTimeDay As Short
        Dim LastAccessTimeHour As Short
        Dim LastAccessTimeMinute As Short
        Dim LastAccessTimeSecond As Short
        Dim LastWriteTimeYear As Short
        Dim LastWriteTimeMonth As Short
        Dim LastWriteTimeDay As Short
        Dim LastWriteTimeHour As Short
        Dim LastWriteTimeMinute As Short
        Dim LastWriteTimeSecond As Short
    End Structure

    ''' <summary>
    ''' Filled ByRef by IKGetImageType for an image handle. Unlike IKFILE_INFO it describes an image
    ''' already in memory, and it adds PalCount, Mask1632, Gray and ImageType.
    ''' </summary>
    Public Structure IKIMAGE_INFO
        Dim BitCount As Short
        ''' <summary>
        ''' A Short, so a palette count up to 32767 can be reported.
        ''' </summary>
        Dim PalCount As Short
        Dim Mask1632 As Short
        Dim Xdpi As Integer
        Dim Ydpi As Integer
        Dim Width As Integer
        Dim Height As Integer
        Dim WidthByte As Integer
        Dim Gray As Integer
        Dim ImageSize As Integer
        Dim ImageType As Short
    End Structure

    ''' <summary>
    ''' Two 32-bit coordinates with no padding. Routines that take lpPoint ByRef plus a count
    ''' receive the address of one IKPOINT, which fits passing the first element of an IKPOINT array
    ''' that holds that many points.
    ''' </summary>
    Public Structure IKPOINT
        Dim x As Integer
        Dim y As Integer
    End Structure

    ''' <summary>
    ''' Read from and written to a device-mode handle by IKGetDevModeInfo and IKSetDevModeInfo.
    ''' Collate is a single Byte between Shorts, so its size and position affect the offsets of
    ''' CustomPaperWidth and CustomPaperHeight.
    ''' </summary>
    Public Structure IKPRINT_DEVMODEINFO
        Dim Orientation As Short
        Dim PaperSize As Short
        Dim Zoom As Short
        Dim Copies As Short
        Dim PaperBin As Short
        Dim XResolution As Short
        Dim YResolution As Short
        Dim ColorMode As Short
        Dim Duplex As Short
        Dim Collate As Byte
        Dim CustomPaperWidth As Short
        Dim CustomPaperHeight As Short
    End Structure

    ''' <summary>
    ''' Passed ByRef to IKPrintDlg together with a hWnd and a device-mode handle, so values can flow
    ''' into the call and be written back from it.
    ''' </summary>
    Public Structure IKPRINT_DIALOG
        Dim Collate As Byte
        Dim Copies As Short
        Dim FromPage As Short
        Dim ToPage As Short
        Dim MaxPage As Short
        Dim MinPage As Short
        ''' <summary>
        ''' Options is the only Integer here; every other field is a Byte or a Short, and the
        ''' marshaler aligns around them in declared order.
        ''' </summary>
        Dim Options As Integer
        Dim PrintRange As Byte
        Dim PrintToFile As Byte
    End Structure


    ''' <summary>
    ''' Pen, brush and background settings taken ByRef by the print group's shape routines (IKArc,
    ''' IKChord, IKEllipse, IKFillRect, IKFrameRect, IKLine, IKPie, the three poly routines,
    ''' IKRectangle, IKRoundRect) and by IKDrawFocusRect, so one instance can be reused across those
    ''' calls.
    ''' </summary>
    Public Structure IKPRINT_DRAWINFO
        Dim PenWidth As Integer
        Dim PenStyle As Byte
        Dim PenMode As Byte
        ''' <summary>
        ''' Colours in this structure are whole Integers, while many other routines in this module
        ''' take separate Red, Green and Blue Bytes.
        ''' </summary>
        Dim PenColor As Integer
        Dim BrushStyle As Byte
        Dim BrushColor As Integer
        Dim Transparent As Byte
        Dim BackColor As Integer
    End Structure

    ''' <summary>
    ''' Font and text settings taken ByRef by IKDrawString, IKDrawText, IKGetTextExtent,
    ''' IKMeasureString and IKTextOut. Measuring and drawing with the same instance therefore uses
    ''' the same font settings.
    ''' </summary>
    Public Structure IKPRINT_TEXTINFO
        Dim CharSet As Short
        ''' <summary>
        ''' 32 characters inline, so a longer font name cannot be carried in this field.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32), VBFixedString(32)> Dim FontName As Char()
        Dim FontSize As Short
        ''' <summary>
        ''' The Bold, Italic, Underline and StrikeOut flags are Bytes here, while IKSetSecretImage
        ''' takes the same four flags as Integers.
        ''' </summary>
        Dim FontBold As Byte
        Dim FontItalic As Byte
        Dim FontUnderline As Byte
        Dim FontStrikeOut As Byte
        Dim Transparent As Byte
        Dim Direction As Byte
        Dim CharAngle As Short
        Dim CharExtra As Integer
        Dim HCentering As Byte
        Dim VCentering As Byte
        Dim RotateString As Byte
        Dim TextColor1 As Integer
        Dim TextColor2 As Integer
        ''' <summary>
        ''' Alpha1 and Alpha2 pair with TextColor1 and TextColor2 by number; as Bytes they range
        ''' from 0 to 255.
        ''' </summary>
        Dim Alpha1 As Byte
        Dim Alpha2 As Byte
        Dim HotkeyPrefix As Short
    End Structure

    ''' <summary>
    ''' Four Integers in left, top, right, bottom order. The native side sees only that order and
    ''' the types, so the field names have no effect on the call.
    ''' </summary>
    Public Structure IKRECT
        Dim Left_Renamed As Integer
        Dim Top As Integer
        Dim Right_Renamed As Integer
        Dim Bottom As Integer
    End Structure

    ''' <summary>
    ''' Filled ByRef by IKScanGetDSInfo for a named source and by IKScanSelect. Each of the four
    ''' 34-character text fields is followed by its own Short length.
    ''' </summary>
    Public Structure IKSCAN_DATASOURCEINFO
        ''' <summary>
        ''' The protocol version pair and the SourceMajor and SourceMinor pair are separate Shorts,
        ''' so each version comes as two numbers.
        ''' </summary>
        Dim ProtocolMajor As Short
        Dim ProtocolMinor As Short
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=34), VBFixedString(34)> Dim Manufacturer As Char()
        Dim ManufacturerLen As Short
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=34), VBFixedString(34)> Dim ProductFamily As Char()
        Dim ProductFamilyLen As Short
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=34), VBFixedString(34)> Dim ProductName As Char()
        Dim ProductNameLen As Short
        Dim SourceMajor As Short
        Dim SourceMinor As Short
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=34), VBFixedString(34)> Dim SourceVersionInfo As Char()
        Dim SourceVersionInfoLen As Short
    End Structure

    ''' <summary>
    ''' Scan settings passed ByRef to IKScanExec. Unlike the other structures it uses String fields
    ''' (ScanDsName, HalfTone, FileName) instead of inline Char arrays; in a structure these marshal
    ''' as pointers to separately allocated Ansi text, so they take pointer-sized slots rather than
    ''' fixed inline space.
    ''' </summary>
    Public Structure IKSCAN_EXEC
        Dim seSize As Short
        Dim PixelType As Short
        ''' <summary>
        ''' The scan-area edges are Singles rather than the Integer edges of IKRECT, so fractional
        ''' values can be expressed.
        ''' </summary>
        Dim Left_Renamed As Single
        Dim Top As Single
        Dim Right_Renamed As Single
        Dim Bottom As Single
        Dim XResolution As Integer
        Dim YResolution As Integer
        ''' <summary>
        ''' XScaling and YScaling are Singles, apart from the Integer XResolution and YResolution
        ''' before them.
        ''' </summary>
        Dim XScaling As Single
        Dim YScaling As Single
        Dim BitDepth As Short
        Dim Brightness As Short
        Dim Contrast As Short
        ''' <summary>
        ''' Gamma is the only Single among the tone settings; Brightness, Contrast, Highlight,
        ''' Threshold and Shadow are Shorts.
        ''' </summary>
        Dim Gamma As Single
        Dim Highlight As Short
        Dim Threshold As Short
        Dim Shadow As Short
        Dim Indicator As Short
        Dim ScanMode As Short
        ''' <summary>
        ''' A String in mid-record; with pointer marshaling its slot size differs from the Shorts
        ''' around it, which shifts every later field offset.
        ''' </summary>
        Dim ScanDsName As String
        Dim UiMode As Short
        Dim UnitMode As Short
        Dim UnitFlag As Short
        Dim PageCount As Short
        Dim Orientation As Short
        Dim TransferMode As Short
        Dim Compression As Short
        Dim PaperSize As Short
        Dim BitDepthReduction As Short
        Dim HalfTone As String
        Dim FileFormat As Short
        Dim JpegQuality As Short
        Dim FileName As String
        Dim ImageFilter As Short
        Dim NoiseFilter As Short
        Dim DropoutColor As Short
        Dim BorderDetection As Short
        Dim Deskew As Short
        Dim ScanningSpeed As Short
        Dim MoireFilter As Short
        Dim Sharpness As Short
        Dim RotateBack As Short
        Dim ExtUiMode As Short
        Dim DynamicThreshold As Short
        ''' <summary>
        ''' ColorBWRatio is a Single near the end, after a run of Short flags.
        ''' </summary>
        Dim ColorBWRatio As Single
        Dim IgnoreBackColor As Short
    End Structure

    Public Structure IKSCAN_IMAGEINFO
        Dim XResolution As Single
        Dim YResolution As Single
        Dim Width As Integer
        Dim Height As Integer
        Dim BitDepth As Short
        Dim PixelType As Short
        Dim Compression As Short
    End Structure

    ''' <summary>
    ''' Filled by IKScanGetCapRange for one capability number. All five members are Singles, so a
    ''' range such as 50 to 600 in steps of 1 arrives as 50.0, 600.0 and 1.0.
    ''' </summary>
    Public Structure IKSCAN_RANGE
        Dim Min As Single
        Dim Max As Single
        Dim Step_Renamed As Single
        Dim [Default_Renamed] As Single
        Dim Current As Single
    End Structure

    ''' <summary>
    ''' Pairs two Integer handles, hImgBmh and hMskBmh. Effect routines take it ByRef as SrcHandle;
    ''' IKSelectImage, IKAutoSelectImage, IKResize and IKRotation return one by value, while their
    ''' Ex forms write into a DstHandle argument and return an Integer.
    ''' </summary>
    Public Structure IKSELECT_IMAGE
        Dim hImgBmh As Integer
        Dim hMskBmh As Integer
    End Structure

#End Region

    ''' <summary>
    ''' The callback type passed as UserProc throughout; the marshaler turns it into a native
    ''' function pointer for each call. The delegate object must stay referenced while native code
    ''' may still call it, so keep it in a field if a routine might hold it beyond the call. Percent
    ''' is a Short, so values stay within -32768 to 32767.
    ''' </summary>
    Public Delegate Function WindowProcDelegate( _
    ByVal Percent As Short) As Integer


    '---------------------------------------------------------------------
    ' IK7COM
    '---------------------------------------------------------------------

    Public Declare Function IKBitBlt Lib "IK7COM.DLL" ( _
    ByVal hDCDst As Integer, _
    ByVal XDst As Integer, _
    ByVal YDst As Integer, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal hDCSrc As Integer, _
    ByVal XSrc As Integer, _
    ByVal YSrc As Integer, _
    ByVal dwRop As Integer) As Integer

    ''' <summary>
    ''' Takes one Integer handle and returns another. IKDibFromBitmap goes the other way and also
    ''' takes a palette handle.
    ''' </summary>
    Public Declare Function IKBitmapFromDib Lib "IK7COM.DLL" ( _
    ByVal hDib As Integer) As Integer

    ''' <summary>
    ''' A Sub, so there is no status to check. The four clipboard routines (IKClearClipBrd,
    ''' IKGetFromClipBrd, IKIsClipBrdData, IKSetToClipBrd) all take a hWnd.
    ''' </summary>
    Public Declare Sub IKClearClipBrd Lib "IK7COM.DLL" ( _
    ByVal hWnd As Integer)

    ''' <summary>
    ''' Returns a separate Integer for the copy. The source handle is passed ByVal, so the caller's
    ''' variable still holds the original.
    ''' </summary>
    Public Declare Function IKCopyImage Lib "IK7COM.DLL" ( _
    ByVal Handle As Integer) As Integer

    ''' <summary>
    ''' Creates an image from Width, Height and BitCount, with Red, Green and Blue Bytes from 0 to
    ''' 255. Caption, Message and Button are ByRef Strings; in a Declare statement, ByRef String
    ''' lets changes made by the native side come back to the caller's variables.
    ''' </summary>
    Public Declare Function IKCreateImage Lib "IK7COM.DLL" ( _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal BitCount As Short, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Takes an hBitmap, the kind of value IKBitmapFromDib returns.
    ''' </summary>
    Public Declare Function IKDeleteBitmapObject Lib "IK7COM.DLL" ( _
    ByVal hBitmap As Integer) As Integer

    ''' <summary>
    ''' hPal is passed alongside the bitmap, so the palette to use is given explicitly rather than
    ''' taken from the bitmap handle.
    ''' </summary>
    Public Declare Function IKDibFromBitmap Lib "IK7COM.DLL" ( _
    ByVal hBm As Integer, _
    ByVal hPal As Integer) As Integer

    ''' <summary>
    ''' Frees memory by handle; IKGetMemorySize takes the same single handle parameter.
    ''' </summary>
    Public Declare Function IKFreeMemory Lib "IK7COM.DLL" ( _
    ByVal Handle As Integer) As Integer

    ''' <summary>
    ''' Xdpi and Ydpi are ByRef outputs written by the native side, and the Integer return is
    ''' separate from them. IKSetDpi takes the same pair ByVal.
    ''' </summary>
    Public Declare Function IKGetDpi Lib "IK7COM.DLL" ( _
    ByVal Handle As Integer, _
    ByRef Xdpi As Integer, _
    ByRef Ydpi As Integer) As Integer

    ''' <summary>
    ''' Same outputs as IKGetDpi, but read from a device context instead of an image handle.
    ''' </summary>
    Public Declare Function IKGetDpiFromHdc Lib "IK7COM.DLL" ( _
    ByVal hDC As Integer, _
    ByRef Xdpi As Integer, _
    ByRef Ydpi As Integer) As Integer

    ''' <summary>
    ''' Takes no parameters, so whatever it reports is state held inside IK7COM between calls. Read
    ''' it straight after the call of interest, before another IK call can change it.
    ''' </summary>
    Public Declare Function IKGetErrorStatus Lib "IK7COM.DLL" () As Integer

    ''' <summary>
    ''' Takes the same hWnd as IKIsClipBrdData, which can be called first to test for data, plus the
    ''' usual callback block.
    ''' </summary>
    Public Declare Function IKGetFromClipBrd Lib "IK7COM.DLL" ( _
    ByVal hWnd As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Fills IKIMAGE_INFO ByRef for one handle; the Integer return is separate from the structure.
    ''' </summary>
    Public Declare Function IKGetImageType Lib "IK7COM.DLL" ( _
    ByVal Handle As Integer, _
    ByRef ImageInfo As IKIMAGE_INFO) As Integer

    ''' <summary>
    ''' Reports a size for a handle as a 32-bit Integer.
    ''' </summary>
    Public Declare Function IKGetMemorySize Lib "IK7COM.DLL" ( _
    ByVal Handle As Integer) As Integer

    ''' <summary>
    ''' Both counts come back through ByRef Integers, one for each of the two palette entries a
    ''' one-bit image has.
    ''' </summary>
    Public Declare Function IKGetOneBitPalCount Lib "IK7COM.DLL" ( _
    ByVal Handle As Integer, _
    ByRef Pal0 As Integer, _
    ByRef Pal1 As Integer) As Integer

    ''' <summary>
    ''' Red, Green and Blue are each a single ByRef Short, so the native side receives one Short
    ''' address per channel. To exchange more than one entry, pass the first element of a Short
    ''' array for each channel.
    ''' </summary>
    Public Declare Function IKGetPalette Lib "IK7COM.DLL" ( _
    ByVal Handle As Integer, _
    ByRef Red As Short, _
    ByRef Green As Short, _
    ByRef Blue As Short) As Integer

    ''' <summary>
    ''' Takes no arguments and returns an Integer, so nothing about a specific image is involved.
    ''' </summary>
    Public Declare Function IKGetSystemPalette Lib "IK7COM.DLL" () As Integer

    ''' <summary>
    ''' Takes only a hWnd, which makes it a cheap check before IKGetFromClipBrd.
    ''' </summary>
    Public Declare Function IKIsClipBrdData Lib "IK7COM.DLL" ( _
    ByVal hWnd As Integer) As Integer

    ''' <summary>
    ''' Unlike the resize routines in IK7EFFECT, it takes a plain handle with no selection pair and
    ''' no callback, and returns an Integer.
    ''' </summary>
    Public Declare Function IKResizeRefine1BitImage Lib "IK7COM.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Width As Integer, _
    ByVal Height As Integer) As Integer

    ''' <summary>
    ''' The ByVal counterpart of IKGetDpi; the new values go in and nothing comes back through the
    ''' arguments.
    ''' </summary>
    Public Declare Function IKSetDpi Lib "IK7COM.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Xdpi As Integer, _
    ByVal Ydpi As Integer) As Integer

    ''' <summary>
    ''' Same argument shape as IKGetPalette, so the per-channel arrays read back there can be passed
    ''' straight in here.
    ''' </summary>
    Public Declare Function IKSetPalette Lib "IK7COM.DLL" ( _
    ByVal Handle As Integer, _
    ByRef Red As Short, _
    ByRef Green As Short, _
    ByRef Blue As Short) As Integer

    ''' <summary>
    ''' Takes both the hWnd and the image Handle, then the usual callback block.
    ''' </summary>
    Public Declare Function IKSetToClipBrd Lib "IK7COM.DLL" ( _
    ByVal hWnd As Integer, _
    ByVal Handle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Same order as IKBitBlt with a source width and height added, so the source and destination
    ''' rectangles can differ in size; for example, WidthSrc 100 into WidthDst 200 covers twice the
    ''' destination width.
    ''' </summary>
    Public Declare Function IKStretchBlt Lib "IK7COM.DLL" ( _
    ByVal hDCDst As Integer, _
    ByVal XDst As Integer, _
    ByVal YDst As Integer, _
    ByVal WidthDst As Integer, _
    ByVal HeightDst As Integer, _
    ByVal hDCSrc As Integer, _
    ByVal XSrc As Integer, _
    ByVal YSrc As Integer, _
    ByVal WidthSrc As Integer, _
    ByVal HeightSrc As Integer, _
    ByVal dwRop As Integer) As Integer


    '---------------------------------------------------------------------
    ' IK7EFFECT
    '---------------------------------------------------------------------

    Public Declare Function IKAffine Lib "IK7EFFECT.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Px1 As Integer, _
    ByVal Py1 As Integer, _
    ByVal Px2 As Integer, _
    ByVal Py2 As Integer, _
    ByVal Px3 As Integer, _
    ByVal Py3 As Integer, _
    ByVal Px4 As Integer, _
    ByVal Py4 As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Uses the selection block shared by most effect routines: the image pair, then SelectMode,
    ''' lpPoint with its count Points, Rect and InOut. Points counts the IKPOINT values starting at
    ''' lpPoint, so it must not exceed the length of the array whose first element is passed.
    ''' </summary>
    Public Declare Function IKAntiAlias Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Returns the selection as an IKSELECT_IMAGE by value. IKAutoSelectImageEx takes the same
    ''' inputs but writes the result into a DstHandle argument and returns an Integer.
    ''' </summary>
    Public Declare Function IKAutoSelectImage Lib "IK7EFFECT.DLL" ( _
    ByVal Handle As Integer, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal Mode As Byte, _
    ByVal Level As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As IKSELECT_IMAGE


    ''' <summary>
    ''' DstHandle comes second, straight after the source Handle, and every other argument keeps
    ''' IKAutoSelectImage's order.
    ''' </summary>
    Public Declare Function IKAutoSelectImageEx Lib "IK7EFFECT.DLL" ( _
    ByVal Handle As Integer, _
    ByRef DstHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal Mode As Byte, _
    ByVal Level As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Level is a Byte, so it ranges from 0 to 255.
    ''' </summary>
    Public Declare Function IKBlur Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Level As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Names its first two parameters Src and SctMode where other effects use SrcHandle and
    ''' SelectMode. Position and type are the same, so the names make no difference to the call.
    ''' </summary>
    Public Declare Function IKCanvas Lib "IK7EFFECT.DLL" ( _
    ByRef Src As IKSELECT_IMAGE, _
    ByVal SctMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Direction As Byte, _
    ByVal Depth As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Takes two plain image handles and a Level, the same three leading values IKSetSecretImage
    ''' uses, with no text or rectangle.
    ''' </summary>
    Public Declare Function IKCheckSecretImage Lib "IK7EFFECT.DLL" ( _
    ByVal Handle1 As Integer, _
    ByVal Handle2 As Integer, _
    ByVal Level As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Level is an Integer here, while IKBlur and IKSharp use a Byte, so wider values can pass.
    ''' </summary>
    Public Declare Function IKChroma Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Level As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Works on a whole image handle with no selection block. PixelType is a Short, FixedPal and
    ''' Dither are Integers, and Level is a Byte.
    ''' </summary>
    Public Declare Function IKConvertColor Lib "IK7EFFECT.DLL" ( _
    ByVal Handle As Integer, _
    ByVal PixelType As Short, _
    ByVal FixedPal As Integer, _
    ByVal Dither As Integer, _
    ByVal Level As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Matrix is a ByRef Integer, so the native side gets the address of one Integer; a full matrix
    ''' is supplied by passing the first element of an Integer array. Div_ is a Byte (0 to 255), and
    ''' Red, Green and Blue are Integers here rather than Bytes.
    ''' </summary>
    Public Declare Function IKCustomFilter Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByRef Matrix As Integer, _
    ByVal Div_ As Byte, _
    ByVal Level As Byte, _
    ByVal Red As Integer, _
    ByVal Green As Integer, _
    ByVal Blue As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Takes a plain handle and an IKRECT ByRef, with no selection pair.
    ''' </summary>
    Public Declare Function IKCutRectImage Lib "IK7EFFECT.DLL" ( _
    ByVal Handle As Integer, _
    ByRef Rect As IKRECT, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' MskPattern, Edge and Level are all Bytes placed after the selection block.
    ''' </summary>
    Public Declare Function IKEmboss Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal MskPattern As Byte, _
    ByVal Edge As Byte, _
    ByVal Level As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Takes the same hDib and IKDIB_INFO pair as IKStartDibAccess. IKGetDibPixel and
    ''' IKSetDibPixel, which run between them, take only the structure, so the same IKDIB_INFO
    ''' variable must be passed to all four.
    ''' </summary>
    Public Declare Function IKEndDibAccess Lib "IK7EFFECT.DLL" ( _
    ByVal hDib As Integer, _
    ByRef stpDibInfo As IKDIB_INFO) As Integer

    ''' <summary>
    ''' lx and ly are Integer pixel coordinates. The Integer result is the only dedicated output,
    ''' and the structure passed ByRef may also be written.
    ''' </summary>
    Public Declare Function IKGetDibPixel Lib "IK7EFFECT.DLL" ( _
    ByRef stpDibInfo As IKDIB_INFO, _
    ByVal lx As Integer, _
    ByVal ly As Integer) As Integer

    ''' <summary>
    ''' xSize and ySize are Integers after the selection block.
    ''' </summary>
    Public Declare Function IKGlassTile Lib "IK7EFFECT.DLL" ( _
    ByRef Src As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal xSize As Integer, _
    ByVal ySize As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Combines two image handles at offset x, y, using Trans and TransColor, a T colour triple and
    ''' a B colour triple (each channel a Byte), then Clip.
    ''' </summary>
    Public Declare Function IKLayer Lib "IK7EFFECT.DLL" ( _
    ByVal Handle1 As Integer, _
    ByVal Handle2 As Integer, _
    ByVal Trans As Byte, _
    ByVal TransColor As Integer, _
    ByVal TRed As Byte, _
    ByVal TGreen As Byte, _
    ByVal TBlue As Byte, _
    ByVal BRed As Byte, _
    ByVal BGreen As Byte, _
    ByVal BBlue As Byte, _
    ByVal x As Integer, _
    ByVal y As Integer, _
    ByVal Clip As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Identical to IKLayer except for Alpha inserted after Clip. Arguments are positional, so
    ''' putting it anywhere else would shift every later value.
    ''' </summary>
    Public Declare Function IKLayerEx Lib "IK7EFFECT.DLL" ( _
    ByVal Handle1 As Integer, _
    ByVal Handle2 As Integer, _
    ByVal Trans As Byte, _
    ByVal TransColor As Integer, _
    ByVal TRed As Byte, _
    ByVal TGreen As Byte, _
    ByVal TBlue As Byte, _
    ByVal BRed As Byte, _
    ByVal BGreen As Byte, _
    ByVal BBlue As Byte, _
    ByVal x As Integer, _
    ByVal y As Integer, _
    ByVal Clip As Integer, _
    ByVal Alpha As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Refract is a Double, and a BackColor Integer is followed by a separate Red, Green and Blue
    ''' triple.
    ''' </summary>
    Public Declare Function IKLens Lib "IK7EFFECT.DLL" ( _
    ByRef Src As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Refract As Double, _
    ByVal BackColor As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Two input handles in and one Integer out, the reverse of IKSplitRGBAImage's shape of one
    ''' handle in and two ByRef OutHandle values.
    ''' </summary>
    Public Declare Function IKMakeRGBAImage Lib "IK7EFFECT.DLL" ( _
    ByVal InHandle1 As Integer, _
    ByVal InHandle2 As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Width and Height here are Integers applied inside the selection, not image dimensions passed
    ''' to a loader.
    ''' </summary>
    Public Declare Function IKMosaic Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Length is a Byte (0 to 255), while Angle is an Integer.
    ''' </summary>
    Public Declare Function IKMotionBlur Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Mode As Byte, _
    ByVal Length As Byte, _
    ByVal Angle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Mode and MaskSize are Bytes.
    ''' </summary>
    Public Declare Function IKOilPaint Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Mode As Byte, _
    ByVal MaskSize As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Plane, Operator_Renamed and Level are three Bytes after the selection block.
    ''' </summary>
    Public Declare Function IKOutline Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Plane As Byte, _
    ByVal Operator_Renamed As Byte, _
    ByVal Level As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Two handles followed by eight coordinates in the order Px11, Py11, Px12, Py12, Px21, Py21,
    ''' Px22, Py22, then a fill colour triple.
    ''' </summary>
    Public Declare Function IKPanorama Lib "IK7EFFECT.DLL" ( _
    ByVal Handle1 As Integer, _
    ByVal Handle2 As Integer, _
    ByVal CutMode As Byte, _
    ByVal Px11 As Integer, _
    ByVal Py11 As Integer, _
    ByVal Px12 As Integer, _
    ByVal Py12 As Integer, _
    ByVal Px21 As Integer, _
    ByVal Py21 As Integer, _
    ByVal Px22 As Integer, _
    ByVal Py22 As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer


    ''' <summary>
    ''' Pastes an IKSELECT_IMAGE into Handle with Angle about TurnX, TurnY and the same transparency
    ''' and colour arguments as IKLayer. Its callback is EffectUserProc As Integer, not a
    ''' WindowProcDelegate, so no delegate conversion happens and whatever Integer is passed goes
    ''' through unchanged.
    ''' </summary>
    Public Declare Function IKPasteImage Lib "IK7EFFECT.DLL" ( _
    ByVal Handle As Integer, _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal Angle As Integer, _
    ByVal TurnX As Integer, _
    ByVal TurnY As Integer, _
    ByVal Trans As Byte, _
    ByVal TransColor As Integer, _
    ByVal TRed As Byte, _
    ByVal TGreen As Byte, _
    ByVal TBlue As Byte, _
    ByVal BRed As Byte, _
    ByVal BGreen As Byte, _
    ByVal BBlue As Byte, _
    ByVal x As Integer, _
    ByVal y As Integer, _
    ByVal Clip As Integer, _
    ByVal EffectUserProc As Integer, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Mode and Level are Bytes after the selection block.
    ''' </summary>
    Public Declare Function IKRemoveNoise Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Mode As Byte, _
    ByVal Level As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Takes the selection pair rather than a plain handle and returns a new IKSELECT_IMAGE;
    ''' IKResizeEx writes the result into DstHandle instead.
    ''' </summary>
    Public Declare Function IKResize Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal Mode As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As IKSELECT_IMAGE

    ''' <summary>
    ''' DstHandle follows SrcHandle; everything else keeps IKResize's order.
    ''' </summary>
    Public Declare Function IKResizeEx Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByRef DstHandle As IKSELECT_IMAGE, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal Mode As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' The three channel values are Doubles here, while IKRGBLevel and IKRGBRev take Integers.
    ''' </summary>
    Public Declare Function IKRGBGamma Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Red As Double, _
    ByVal Green As Double, _
    ByVal Blue As Double, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Integer channel values in Red, Green, Blue order.
    ''' </summary>
    Public Declare Function IKRGBLevel Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Red As Integer, _
    ByVal Green As Integer, _
    ByVal Blue As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Same signature as IKRGBLevel, so arguments prepared for one fit the other.
    ''' </summary>
    Public Declare Function IKRGBRev Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Red As Integer, _
    ByVal Green As Integer, _
    ByVal Blue As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Two point runs: lpPoint with Points for the selection and lpSpPoint with SpPoints for the
    ''' curve. Each count must match its own array.
    ''' </summary>
    Public Declare Function IKRGBSpline Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByRef lpSpPoint As IKPOINT, _
    ByVal SpPoints As Integer, _
    ByVal Red As Integer, _
    ByVal Green As Integer, _
    ByVal Blue As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Amp, Wavelen and Phase are Doubles, followed by BackColor and Reflect as Integers and a
    ''' colour triple.
    ''' </summary>
    Public Declare Function IKRipple Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Amp As Double, _
    ByVal Wavelen As Double, _
    ByVal Phase As Double, _
    ByVal BackColor As Integer, _
    ByVal Reflect As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Returns a new IKSELECT_IMAGE by value; Red, Green and Blue are Bytes and Clip is an Integer.
    ''' </summary>
    Public Declare Function IKRotation Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal Angle As Integer, _
    ByVal TurnX As Integer, _
    ByVal TurnY As Integer, _
    ByVal Mode As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal Clip As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As IKSELECT_IMAGE

    ''' <summary>
    ''' DstHandle follows SrcHandle, and all remaining arguments match IKRotation.
    ''' </summary>
    Public Declare Function IKRotationEx Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByRef DstHandle As IKSELECT_IMAGE, _
    ByVal Angle As Integer, _
    ByVal TurnX As Integer, _
    ByVal TurnY As Integer, _
    ByVal Mode As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal Clip As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Takes a plain Handle, unlike most effects which take an IKSELECT_IMAGE, and returns the
    ''' selection pair by value.
    ''' </summary>
    Public Declare Function IKSelectImage Lib "IK7EFFECT.DLL" ( _
    ByVal Handle As Integer, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As IKSELECT_IMAGE

    ''' <summary>
    ''' Writes into DstHandle and returns an Integer, in the same pattern as the other Ex routines.
    ''' </summary>
    Public Declare Function IKSelectImageEx Lib "IK7EFFECT.DLL" ( _
    ByVal Handle As Integer, _
    ByRef DstHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Takes only the structure and coordinates, so the colour must already be in the IKDIB_INFO
    ''' fields before the call.
    ''' </summary>
    Public Declare Function IKSetDibPixel Lib "IK7EFFECT.DLL" ( _
    ByRef stpDibInfo As IKDIB_INFO, _
    ByVal lx As Integer, _
    ByVal ly As Integer) As Integer

    ''' <summary>
    ''' A whole-image call with only a handle and the callback block.
    ''' </summary>
    Public Declare Function IKSetGray Lib "IK7EFFECT.DLL" ( _
    ByVal Handle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Text and FName are ByRef Strings, and FSize is a Short. The target area is given as four
    ''' separate Integers in IKRECT order (Left_Renamed, Top, Right_Renamed, Bottom) rather than as
    ''' an IKRECT.
    ''' </summary>
    Public Declare Function IKSetSecretImage Lib "IK7EFFECT.DLL" ( _
    ByVal Handle1 As Integer, _
    ByVal Handle2 As Integer, _
    ByRef Text As String, _
    ByRef FName As String, _
    ByVal FSize As Short, _
    ByVal Bold As Integer, _
    ByVal Italic As Integer, _
    ByVal Underline As Integer, _
    ByVal StrikeOut As Integer, _
    ByVal Direction As Byte, _
    ByVal Angle As Integer, _
    ByVal Level As Integer, _
    ByVal Left_Renamed As Integer, _
    ByVal Top As Integer, _
    ByVal Right_Renamed As Integer, _
    ByVal Bottom As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Same shape as IKBlur, with a Byte Level.
    ''' </summary>
    Public Declare Function IKSharp Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Level As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' OutHandle1 and OutHandle2 are ByRef, so the native side writes two handles back into the
    ''' caller's variables.
    ''' </summary>
    Public Declare Function IKSplitRGBAImage Lib "IK7EFFECT.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle1 As Integer, _
    ByRef OutHandle2 As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Must be paired with IKEndDibAccess on the same hDib and structure once the pixel calls are
    ''' done.
    ''' </summary>
    Public Declare Function IKStartDibAccess Lib "IK7EFFECT.DLL" ( _
    ByVal hDib As Integer, _
    ByRef stpDibInfo As IKDIB_INFO) As Integer

    ''' <summary>
    ''' Takes an Integer EffectUserProc in place of a delegate, like IKPasteImage; Error_Renamed is
    ''' a Byte.
    ''' </summary>
    Public Declare Function IKUnifyColor Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal Error_Renamed As Byte, _
    ByVal EffectUserProc As Integer, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Period, Amp and Phase are Integers here, where IKRipple uses Doubles for its counterparts.
    ''' </summary>
    Public Declare Function IKWaves Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Direction As Byte, _
    ByVal WaveType As Byte, _
    ByVal Period As Integer, _
    ByVal Amp As Integer, _
    ByVal Phase As Integer, _
    ByVal Edges As Byte, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Whirl, Pinch and Radius are Doubles, followed by a colour triple.
    ''' </summary>
    Public Declare Function IKWhirlPinch Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Whirl As Double, _
    ByVal Pinch As Double, _
    ByVal Radius As Double, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' The YCC routines take their channels in Yb, Cr, Cb order, with Cr before Cb, using the same
    ''' Double or Integer types as the matching RGB routine.
    ''' </summary>
    Public Declare Function IKYCCGamma Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Yb As Double, _
    ByVal Cr As Double, _
    ByVal Cb As Double, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Integer channel values, matching IKRGBLevel's types.
    ''' </summary>
    Public Declare Function IKYCCLevel Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Yb As Integer, _
    ByVal Cr As Integer, _
    ByVal Cb As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Same signature as IKYCCLevel.
    ''' </summary>
    Public Declare Function IKYCCRev Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Yb As Integer, _
    ByVal Cr As Integer, _
    ByVal Cb As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Same two point runs as IKRGBSpline, with YCC channel values.
    ''' </summary>
    Public Declare Function IKYCCSpline Lib "IK7EFFECT.DLL" ( _
    ByRef SrcHandle As IKSELECT_IMAGE, _
    ByVal SelectMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByRef lpSpPoint As IKPOINT, _
    ByVal SpPoints As Integer, _
    ByVal Yb As Integer, _
    ByVal Cr As Integer, _
    ByVal Cb As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer


    ''' <summary>
    ''' Same argument shape as IKUnifyColor, including the Integer EffectUserProc, but with the Src
    ''' and SctMode names used by IKCanvas.
    ''' </summary>
    Public Declare Function IKRedEyeRemoval Lib "IK7EFFECT.DLL" ( _
    ByRef Src As IKSELECT_IMAGE, _
    ByVal SctMode As Byte, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef Rect As IKRECT, _
    ByVal InOut As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal Error_Renamed As Byte, _
    ByVal EffectUserProc As Integer, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer


    '---------------------------------------------------------------------
    ' IK7FILE
    '---------------------------------------------------------------------

    Public Declare Function IKBmpFileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Most formats have a file form that takes FileName and a Mem form that takes an Integer
    ''' Handle in its place, with the other arguments in the same order.
    ''' </summary>
    Public Declare Function IKBmpFileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' In each save routine that takes a file name, FileName comes before Handle; Comp is an
    ''' Integer option.
    ''' </summary>
    Public Declare Function IKBmpFileSave Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal Comp As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' OutHandle is ByRef, so the routine writes the handle of the produced data back into the
    ''' caller's variable, separate from the Integer return.
    ''' </summary>
    Public Declare Function IKBmpFileSaveMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal Comp As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Four file names, one per plane in C, M, Y, K order, with no callback or Caption block.
    ''' </summary>
    Public Declare Function IKCMYKBmpPlaneFileLoad Lib "IK7FILE.DLL" ( _
    ByRef CFileName As String, _
    ByRef MFileName As String, _
    ByRef YFileName As String, _
    ByRef KFileName As String) As Integer

    ''' <summary>
    ''' The image Handle comes last, after the four plane names.
    ''' </summary>
    Public Declare Function IKCMYKBmpPlaneFileSave Lib "IK7FILE.DLL" ( _
    ByRef CFileName As String, _
    ByRef MFileName As String, _
    ByRef YFileName As String, _
    ByRef KFileName As String, _
    ByVal Handle As Integer) As Integer

    ''' <summary>
    ''' The DXF, EMF, SVG, WMF and SXF loaders take Width and Height, which the raster loaders do
    ''' not, so the caller supplies the dimensions.
    ''' </summary>
    Public Declare Function IKDxfFileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Mem form of the DXF loader; Width and Height stay in the same positions.
    ''' </summary>
    Public Declare Function IKDxfFileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' The DXF save routines take no options beyond the handle and the callback block.
    ''' </summary>
    Public Declare Function IKDxfFileSave Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Writes the output handle through ByRef OutHandle, as the other SaveMem routines do.
    ''' </summary>
    Public Declare Function IKDxfFileSaveMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Same Width and Height pattern as the DXF loader.
    ''' </summary>
    Public Declare Function IKEmfFileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKEmfFileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' EMF saves take no format options.
    ''' </summary>
    Public Declare Function IKEmfFileSave Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKEmfFileSaveMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' General loader taking FileName, Page, Width and Height, the combined set of arguments the
    ''' format-specific loaders use.
    ''' </summary>
    Public Declare Function IKFileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Page As Integer, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Takes only a file name and the callback block, with no page or size.
    ''' </summary>
    Public Declare Function IKFileLoadAsRawData Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Mem form of IKFileLoad with the same Page, Width and Height.
    ''' </summary>
    Public Declare Function IKFileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Page As Integer, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Pairs with IKFileLoadAsRawData; FileName comes before Handle.
    ''' </summary>
    Public Declare Function IKFileSaveAsRawData Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Fills IKFILE_INFO ByRef for one Page of a file without needing a loaded image.
    ''' </summary>
    Public Declare Function IKFileType Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Page As Integer, _
    ByRef FileType As IKFILE_INFO) As Integer

    ''' <summary>
    ''' Same as IKFileType but reads from a handle.
    ''' </summary>
    Public Declare Function IKFileTypeMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Page As Integer, _
    ByRef FileType As IKFILE_INFO) As Integer

    ''' <summary>
    ''' Takes a Page like the GIF and TIFF loaders.
    ''' </summary>
    Public Declare Function IKFpxFileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Page As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKFpxFileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Page As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Comp, Quality and a ByRef Comment come before the callback block.
    ''' </summary>
    Public Declare Function IKFpxFileSave Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal Comp As Integer, _
    ByVal Quality As Integer, _
    ByRef Comment As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Mem form with the same Comp, Quality and Comment arguments.
    ''' </summary>
    Public Declare Function IKFpxFileSaveMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal Comp As Integer, _
    ByVal Quality As Integer, _
    ByRef Comment As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' The FTP routines take ServerName, UserName and Password as ByRef Strings on every call, so
    ''' the declarations keep no connection state.
    ''' </summary>
    Public Declare Function IKFTPDeleteFile Lib "IK7FILE.DLL" ( _
    ByRef ServerName As String, _
    ByRef DeleteFile As String, _
    ByRef UserName As String, _
    ByRef Password As String) As Integer

    ''' <summary>
    ''' TransPercent is an Integer passed ByVal alongside UserProc. IKHTTPGetFile and IKHTTPPutFile
    ''' take exactly these arguments in the same order.
    ''' </summary>
    Public Declare Function IKFTPGetFile Lib "IK7FILE.DLL" ( _
    ByRef ServerName As String, _
    ByRef RemoteFile As String, _
    ByRef LocalFile As String, _
    ByRef UserName As String, _
    ByRef Password As String, _
    ByVal TransPercent As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' RemoteFile comes before LocalFile for both get and put, so argument order does not follow
    ''' the transfer direction.
    ''' </summary>
    Public Declare Function IKFTPPutFile Lib "IK7FILE.DLL" ( _
    ByRef ServerName As String, _
    ByRef RemoteFile As String, _
    ByRef LocalFile As String, _
    ByRef UserName As String, _
    ByRef Password As String, _
    ByVal TransPercent As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' OldFile and NewFile are both remote names; there is no callback block.
    ''' </summary>
    Public Declare Function IKFTPRenameFile Lib "IK7FILE.DLL" ( _
    ByRef ServerName As String, _
    ByRef OldFile As String, _
    ByRef NewFile As String, _
    ByRef UserName As String, _
    ByRef Password As String) As Integer

    ''' <summary>
    ''' Page selects a frame or page within the file.
    ''' </summary>
    Public Declare Function IKGifFileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Page As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKGifFileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Page As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Interlace and Trans, a Red, Green, Blue transparent colour, then Anime and Delay, then
    ''' Comment.
    ''' </summary>
    Public Declare Function IKGifFileSave Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal Interlace As Integer, _
    ByVal Trans As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal Anime As Integer, _
    ByVal Delay As Integer, _
    ByRef Comment As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Mem form with identical options.
    ''' </summary>
    Public Declare Function IKGifFileSaveMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal Interlace As Integer, _
    ByVal Trans As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal Anime As Integer, _
    ByVal Delay As Integer, _
    ByRef Comment As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Same arguments as IKFTPGetFile, so switching protocols only changes the function name.
    ''' </summary>
    Public Declare Function IKHTTPGetFile Lib "IK7FILE.DLL" ( _
    ByRef ServerName As String, _
    ByRef RemoteFile As String, _
    ByRef LocalFile As String, _
    ByRef UserName As String, _
    ByRef Password As String, _
    ByVal TransPercent As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Same arguments as IKFTPPutFile.
    ''' </summary>
    Public Declare Function IKHTTPPutFile Lib "IK7FILE.DLL" ( _
    ByRef ServerName As String, _
    ByRef RemoteFile As String, _
    ByRef LocalFile As String, _
    ByRef UserName As String, _
    ByRef Password As String, _
    ByVal TransPercent As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' No Page argument, unlike the GIF, TIFF and FPX loaders.
    ''' </summary>
    Public Declare Function IKJ2kFileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKJ2kFileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Size is a Double, TileWidth and TileHeight are Integers, and the resolution-level, precinct
    ''' and code-block values are Shorts. The ten settings sit between Handle and Comment in fixed
    ''' positional order.
    ''' </summary>
    Public Declare Function IKJ2kFileSave Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal JP2kFormat As Integer, _
    ByVal Reversible As Integer, _
    ByVal Size As Double, _
    ByVal TileWidth As Integer, _
    ByVal TileHeight As Integer, _
    ByVal NumrResLevel As Short, _
    ByVal PrecinctWidth As Short, _
    ByVal PrecinctHeight As Short, _
    ByVal CodeBlockWidth As Short, _
    ByVal CodeBlockHeight As Short, _
    ByRef Comment As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Mem form with the same ten settings.
    ''' </summary>
    Public Declare Function IKJ2kFileSaveMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal JP2kFormat As Integer, _
    ByVal Reversible As Integer, _
    ByVal Size As Double, _
    ByVal TileWidth As Integer, _
    ByVal TileHeight As Integer, _
    ByVal NumrResLevel As Short, _
    ByVal PrecinctWidth As Short, _
    ByVal PrecinctHeight As Short, _
    ByVal CodeBlockWidth As Short, _
    ByVal CodeBlockHeight As Short, _
    ByRef Comment As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Fills an EXIF_INFO ByRef. Call EXIF_INFO.Initialize first so its two-slot Integer arrays
    ''' exist rather than being Nothing.
    ''' </summary>
    Public Declare Function IKJpegExifInfo Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByRef ExifInfo As EXIF_INFO) As Integer

    ''' <summary>
    ''' Same output structure read from a handle.
    ''' </summary>
    Public Declare Function IKJpegExifInfoMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByRef ExifInfo As EXIF_INFO) As Integer

    ''' <summary>
    ''' Only a file name and the callback block.
    ''' </summary>
    Public Declare Function IKJpegFileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKJpegFileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Type_, Quality and SubSamp are Integers before the Comment.
    ''' </summary>
    Public Declare Function IKJpegFileSave Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal Type_ As Integer, _
    ByVal Quality As Integer, _
    ByVal SubSamp As Integer, _
    ByRef Comment As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Mem form with the same options.
    ''' </summary>
    Public Declare Function IKJpegFileSaveMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal Type_ As Integer, _
    ByVal Quality As Integer, _
    ByVal SubSamp As Integer, _
    ByRef Comment As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer


    ''' <summary>
    ''' FileName, FilePath and FileExt are ByRef Strings, so the chosen file can come back through
    ''' them. IKOpenFileDlg has the same arguments minus ExtendedDialog and FileInfo.
    ''' </summary>
    Public Declare Function IKOpenFileDialog Lib "IK7FILE.DLL" ( _
    ByVal hWnd As Integer, _
    ByRef FileName As String, _
    ByRef FilePath As String, _
    ByRef FileExt As String, _
    ByVal ExtendedDialog As Integer, _
    ByVal Preview As Integer, _
    ByVal FileInfo As Integer) As Integer

    ''' <summary>
    ''' The shorter open dialog: hWnd, the three ByRef strings, and Preview.
    ''' </summary>
    Public Declare Function IKOpenFileDlg Lib "IK7FILE.DLL" ( _
    ByVal hWnd As Integer, _
    ByRef FileName As String, _
    ByRef FilePath As String, _
    ByRef FileExt As String, _
    ByVal Preview As Integer) As Integer

    ''' <summary>
    ''' PCX loading takes no page or size.
    ''' </summary>
    Public Declare Function IKPcxFileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKPcxFileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' PCX saves take no format options.
    ''' </summary>
    Public Declare Function IKPcxFileSave Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKPcxFileSaveMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Loads without an Alpha choice; IKPngFileLoadEx adds one.
    ''' </summary>
    Public Declare Function IKPngFileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Alpha sits between FileName and UserProc.
    ''' </summary>
    Public Declare Function IKPngFileLoadEx Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Alpha As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Mem form of IKPngFileLoadEx.
    ''' </summary>
    Public Declare Function IKPngFileLoadExMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Alpha As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKPngFileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Interlace, Trans and a transparent colour triple, then Comment.
    ''' </summary>
    Public Declare Function IKPngFileSave Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal Interlace As Integer, _
    ByVal Trans As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByRef Comment As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Same as IKPngFileSave with Alpha inserted between Blue and Comment.
    ''' </summary>
    Public Declare Function IKPngFileSaveEx Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal Interlace As Integer, _
    ByVal Trans As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal Alpha As Integer, _
    ByRef Comment As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Mem form of IKPngFileSaveEx.
    ''' </summary>
    Public Declare Function IKPngFileSaveExMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal Interlace As Integer, _
    ByVal Trans As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByVal Alpha As Integer, _
    ByRef Comment As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Mem form of IKPngFileSave.
    ''' </summary>
    Public Declare Function IKPngFileSaveMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal Interlace As Integer, _
    ByVal Trans As Integer, _
    ByVal Red As Byte, _
    ByVal Green As Byte, _
    ByVal Blue As Byte, _
    ByRef Comment As String, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Three plane file names in red, green, blue order, with no callback.
    ''' </summary>
    Public Declare Function IKRGBBmpPlaneFileLoad Lib "IK7FILE.DLL" ( _
    ByRef RedFileName As String, _
    ByRef GreenFileName As String, _
    ByRef BlueFileName As String) As Integer

    ''' <summary>
    ''' The Handle comes after the three names.
    ''' </summary>
    Public Declare Function IKRGBBmpPlaneFileSave Lib "IK7FILE.DLL" ( _
    ByRef RedFileName As String, _
    ByRef GreenFileName As String, _
    ByRef BlueFileName As String, _
    ByVal Handle As Integer) As Integer

    ''' <summary>
    ''' FileType is ByRef between Preview and FileInfo, so a chosen type can come back.
    ''' </summary>
    Public Declare Function IKSaveFileDialog Lib "IK7FILE.DLL" ( _
    ByVal hWnd As Integer, _
    ByRef FileName As String, _
    ByRef FilePath As String, _
    ByRef FileExt As String, _
    ByVal ExtendedDialog As Integer, _
    ByVal Preview As Integer, _
    ByRef FileType As Integer, _
    ByVal FileInfo As Integer) As Integer

    ''' <summary>
    ''' The shorter save dialog, without ExtendedDialog, FileType or FileInfo.
    ''' </summary>
    Public Declare Function IKSaveFileDlg Lib "IK7FILE.DLL" ( _
    ByVal hWnd As Integer, _
    ByRef FileName As String, _
    ByRef FilePath As String, _
    ByRef FileExt As String, _
    ByVal Preview As Integer) As Integer


    ''' <summary>
    ''' IKSaveFileDlg plus a ByRef FileType at the end.
    ''' </summary>
    Public Declare Function IKSaveFileDlgEx Lib "IK7FILE.DLL" ( _
    ByVal hWnd As Integer, _
    ByRef FileName As String, _
    ByRef FilePath As String, _
    ByRef FileExt As String, _
    ByVal Preview As Integer, _
    ByRef FileType As Integer) As Integer

    ''' <summary>
    ''' SVG loaders take Width and Height like the other vector formats.
    ''' </summary>
    Public Declare Function IKSvgFileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKSvgFileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' SVG saves take no format options.
    ''' </summary>
    Public Declare Function IKSvgFileSave Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKSvgFileSaveMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' SXF has three families (plain, P21 and Sfc), each with file and Mem forms for loading and
    ''' saving.
    ''' </summary>
    Public Declare Function IKSxfFileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKSxfFileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Only the plain SXF save pair takes a Type_ argument.
    ''' </summary>
    Public Declare Function IKSxfFileSave Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal Type_ As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Mem form with Type_.
    ''' </summary>
    Public Declare Function IKSxfFileSaveMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal Type_ As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' The P21 family takes the same Width and Height on load as the plain SXF loader.
    ''' </summary>
    Public Declare Function IKSxfP21FileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKSxfP21FileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' No Type_, unlike IKSxfFileSave.
    ''' </summary>
    Public Declare Function IKSxfP21FileSave Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKSxfP21FileSaveMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' The Sfc family follows the same pattern as P21.
    ''' </summary>
    Public Declare Function IKSxfSfcFileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKSxfSfcFileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKSxfSfcFileSave Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKSxfSfcFileSaveMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Page selects which page of a multi-page file to load.
    ''' </summary>
    Public Declare Function IKTiffFileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Page As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKTiffFileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Page As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Type_, Color and Append are Integers, followed by Comment and OneStrip.
    ''' </summary>
    Public Declare Function IKTiffFileSave Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal Type_ As Integer, _
    ByVal Color As Integer, _
    ByVal Append As Integer, _
    ByRef Comment As String, _
    ByVal OneStrip As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Mem form with the same options.
    ''' </summary>
    Public Declare Function IKTiffFileSaveMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal Type_ As Integer, _
    ByVal Color As Integer, _
    ByVal Append As Integer, _
    ByRef Comment As String, _
    ByVal OneStrip As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' WMF loaders take Width and Height like the other vector formats.
    ''' </summary>
    Public Declare Function IKWmfFileLoad Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKWmfFileLoadMem Lib "IK7FILE.DLL" ( _
    ByVal Handle As Integer, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' WMF saves take no format options.
    ''' </summary>
    Public Declare Function IKWmfFileSave Lib "IK7FILE.DLL" ( _
    ByRef FileName As String, _
    ByVal Handle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    Public Declare Function IKWmfFileSaveMem Lib "IK7FILE.DLL" ( _
    ByVal InHandle As Integer, _
    ByRef OutHandle As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    ''' <summary>
    ''' Y, Cr, Cb order, with Cr before Cb, matching the YCC colour routines.
    ''' </summary>
    Public Declare Function IKYCCBmpPlaneFileLoad Lib "IK7FILE.DLL" ( _
    ByRef YFileName As String, _
    ByRef CrFileName As String, _
    ByRef CbFileName As String) As Integer

    ''' <summary>
    ''' Handle last, after the three plane names.
    ''' </summary>
    Public Declare Function IKYCCBmpPlaneFileSave Lib "IK7FILE.DLL" ( _
    ByRef YFileName As String, _
    ByRef CrFileName As String, _
    ByRef CbFileName As String, _
    ByVal Handle As Integer) As Integer

    '---------------------------------------------------------------------
    ' IK7PRINT
    '---------------------------------------------------------------------

    Public Declare Function IKArc Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByRef PrintRect As IKRECT, _
    ByVal x1 As Integer, _
    ByVal y1 As Integer, _
    ByVal x2 As Integer, _
    ByVal y2 As Integer, _
    ByRef DrawInfo As IKPRINT_DRAWINFO, _
    ByVal DeviceMode As Byte) As Integer


    ''' <summary>
    ''' Same signature as IKArc and IKPie: a rectangle, two points x1, y1 and x2, y2, then DrawInfo
    ''' and DeviceMode. The print drawing routines take an Integer DeviceValue with a DeviceMode
    ''' Byte rather than a typed hDC.
    ''' </summary>
    Public Declare Function IKChord Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByRef PrintRect As IKRECT, _
    ByVal x1 As Integer, _
    ByVal y1 As Integer, _
    ByVal x2 As Integer, _
    ByVal y2 As Integer, _
    ByRef DrawInfo As IKPRINT_DRAWINFO, _
    ByVal DeviceMode As Byte) As Integer

    ''' <summary>
    ''' Takes an hDC and a UnitMode instead of DeviceValue and DeviceMode.
    ''' </summary>
    Public Declare Function IKDrawFocusRect Lib "IK7PRINT.DLL" ( _
    ByVal hDC As Integer, _
    ByRef PrintRect As IKRECT, _
    ByRef DrawInfo As IKPRINT_DRAWINFO, _
    ByVal UnitMode As Byte) As Integer

    ''' <summary>
    ''' Adds BrushType, Style, an image handle, TextRenderingHint and FormatFlags before the
    ''' TextInfo and Text.
    ''' </summary>
    Public Declare Function IKDrawString Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByRef PrintRect As IKRECT, _
    ByVal BrushType As Short, _
    ByVal Style As Short, _
    ByVal imgHandle As Integer, _
    ByVal TextRenderingHint As Short, _
    ByVal FormatFlags As Integer, _
    ByRef TextInfo As IKPRINT_TEXTINFO, _
    ByRef Text As String, _
    ByVal DeviceMode As Byte) As Integer

    ''' <summary>
    ''' EnableFontScale and Clip are Integer flags after the Text.
    ''' </summary>
    Public Declare Function IKDrawText Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByRef PrintRect As IKRECT, _
    ByRef TextInfo As IKPRINT_TEXTINFO, _
    ByRef Text As String, _
    ByVal EnableFontScale As Integer, _
    ByVal Clip As Integer, _
    ByVal DeviceMode As Byte) As Integer

    ''' <summary>
    ''' Needs only the rectangle and DrawInfo.
    ''' </summary>
    Public Declare Function IKEllipse Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByRef PrintRect As IKRECT, _
    ByRef DrawInfo As IKPRINT_DRAWINFO, _
    ByVal DeviceMode As Byte) As Integer

    ''' <summary>
    ''' BinNames is a single ByRef String and BinNumbers a single ByRef Short. For several bins,
    ''' pass the first element of a Short array for BinNumbers.
    ''' </summary>
    Public Declare Function IKEnumPaperBins Lib "IK7PRINT.DLL" ( _
    ByRef PrinterName As String, _
    ByRef BinNames As String, _
    ByRef BinNumbers As Short) As Integer

    ''' <summary>
    ''' PaperSizes is a ByRef IKPOINT, so each size travels as an x, y pair of Integers.
    ''' </summary>
    Public Declare Function IKEnumPaperSizes Lib "IK7PRINT.DLL" ( _
    ByRef PrinterName As String, _
    ByRef PaperNames As String, _
    ByRef PaperNumbers As Short, _
    ByRef PaperSizes As IKPOINT) As Integer

    ''' <summary>
    ''' One ByRef String carries the port list.
    ''' </summary>
    Public Declare Function IKEnumPorts Lib "IK7PRINT.DLL" ( _
    ByRef Ports As String) As Integer

    ''' <summary>
    ''' DefaultPrinterNo is a ByRef Short returned next to the printer list.
    ''' </summary>
    Public Declare Function IKEnumPrinters Lib "IK7PRINT.DLL" ( _
    ByRef Printers As String, _
    ByRef DefaultPrinterNo As Short) As Integer

    ''' <summary>
    ''' Resolutions use IKPOINT pairs, one Integer for each axis.
    ''' </summary>
    Public Declare Function IKEnumResolutions Lib "IK7PRINT.DLL" ( _
    ByRef PrinterName As String, _
    ByRef Resolutions As IKPOINT) As Integer

    ''' <summary>
    ''' Same argument shape as IKFrameRect and IKRectangle.
    ''' </summary>
    Public Declare Function IKFillRect Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByRef PrintRect As IKRECT, _
    ByRef DrawInfo As IKPRINT_DRAWINFO, _
    ByVal DeviceMode As Byte) As Integer

    Public Declare Function IKFrameRect Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByRef PrintRect As IKRECT, _
    ByRef DrawInfo As IKPRINT_DRAWINFO, _
    ByVal DeviceMode As Byte) As Integer

    ''' <summary>
    ''' Takes a ByRef String so the name can come back; IKSetDefaultPrinter takes the same form.
    ''' </summary>
    Public Declare Function IKGetDefaultPrinter Lib "IK7PRINT.DLL" ( _
    ByRef PrinterName As String) As Integer

    ''' <summary>
    ''' Returns an Integer handle that fits the hDevMode and DevMode parameters of IKGetDevModeInfo,
    ''' IKSetDevModeInfo, IKPrintDlg, IKPrintCreateDC, IKSaveDevModeHandle and
    ''' IKReleaseDevModeHandle.
    ''' </summary>
    Public Declare Function IKGetDevModeHandle Lib "IK7PRINT.DLL" ( _
    ByRef PrinterName As String, _
    ByRef PrintFileName As String) As Integer

    ''' <summary>
    ''' Fills IKPRINT_DEVMODEINFO ByRef from a device-mode handle.
    ''' </summary>
    Public Declare Function IKGetDevModeInfo Lib "IK7PRINT.DLL" ( _
    ByVal hDevMode As Integer, _
    ByRef DevModeInfo As IKPRINT_DEVMODEINFO) As Integer

    ''' <summary>
    ''' Width, Height and BitCount describe the image to build, and the result is an Integer.
    ''' </summary>
    Public Declare Function IKGetImageFromHdc Lib "IK7PRINT.DLL" ( _
    ByVal hDC As Integer, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal BitCount As Short) As Integer

    ''' <summary>
    ''' Width and Height come back ByRef, and the rectangle is also ByRef, in the units UnitMode
    ''' selects.
    ''' </summary>
    Public Declare Function IKGetPaperSize Lib "IK7PRINT.DLL" ( _
    ByVal hDC As Integer, _
    ByRef PrintRect As IKRECT, _
    ByRef Width As Integer, _
    ByRef Height As Integer, _
    ByVal UnitMode As Byte) As Integer

    ''' <summary>
    ''' Returns the colour as three ByRef Bytes, while IKSetPixel takes a single Integer Color.
    ''' </summary>
    Public Declare Function IKGetPixel Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByVal x As Integer, _
    ByVal y As Integer, _
    ByRef Red As Byte, _
    ByRef Green As Byte, _
    ByRef Blue As Byte, _
    ByVal DeviceMode As Byte) As Integer

    ''' <summary>
    ''' Both arguments are ByRef Strings; PortName can be written back.
    ''' </summary>
    Public Declare Function IKGetPrinterPort Lib "IK7PRINT.DLL" ( _
    ByRef PrinterName As String, _
    ByRef PortName As String) As Integer

    ''' <summary>
    ''' Width and Height come back as ByRef Integers for the given TextInfo and Text.
    ''' </summary>
    Public Declare Function IKGetTextExtent Lib "IK7PRINT.DLL" ( _
    ByVal hDC As Integer, _
    ByRef Width As Integer, _
    ByRef Height As Integer, _
    ByRef TextInfo As IKPRINT_TEXTINFO, _
    ByRef Text As String, _
    ByVal UnitMode As Byte) As Integer

    ''' <summary>
    ''' Takes an hDC and an image Handle, with Aspect and DXFBlack as Integer flags.
    ''' </summary>
    Public Declare Function IKImageOut Lib "IK7PRINT.DLL" ( _
    ByVal hDC As Integer, _
    ByVal Handle As Integer, _
    ByRef PrintRect As IKRECT, _
    ByVal Aspect As Integer, _
    ByVal DXFBlack As Integer, _
    ByVal DeviceMode As Byte) As Integer

    ''' <summary>
    ''' Draws to a window rather than a device context, with a Color Integer and no rectangle.
    ''' </summary>
    Public Declare Function IKImageOutToHwnd Lib "IK7PRINT.DLL" ( _
    ByVal hWnd As Integer, _
    ByVal Handle As Integer, _
    ByVal Color As Integer, _
    ByVal Aspect As Integer, _
    ByVal DXFBlack As Integer) As Integer

    ''' <summary>
    ''' Takes only a rectangle and DrawInfo, with no separate point arguments.
    ''' </summary>
    Public Declare Function IKLine Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByRef PrintRect As IKRECT, _
    ByRef DrawInfo As IKPRINT_DRAWINFO, _
    ByVal DeviceMode As Byte) As Integer

    ''' <summary>
    ''' Width and Height come back as Singles, along with charactersFitted and linesFilled, for text
    ''' in an AreaWidth by AreaHeight box. FormatFlags and TextInfo should match the later drawing
    ''' call so the measurement applies to what is drawn.
    ''' </summary>
    Public Declare Function IKMeasureString Lib "IK7PRINT.DLL" ( _
    ByVal hDC As Integer, _
    ByVal AreaWidth As Integer, _
    ByVal AreaHeight As Integer, _
    ByRef Width As Single, _
    ByRef Height As Single, _
    ByRef charactersFitted As Integer, _
    ByRef linesFilled As Integer, _
    ByVal FormatFlags As Integer, _
    ByRef TextInfo As IKPRINT_TEXTINFO, _
    ByRef Text As String, _
    ByVal UnitMode As Byte) As Integer

    ''' <summary>
    ''' FColor and TColor are Integers, and PaintMode is a Byte.
    ''' </summary>
    Public Declare Function IKPaint Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByVal x As Integer, _
    ByVal y As Integer, _
    ByVal FColor As Integer, _
    ByVal TColor As Integer, _
    ByVal PaintMode As Byte, _
    ByVal DeviceMode As Byte) As Integer

    ''' <summary>
    ''' Same signature as IKArc and IKChord.
    ''' </summary>
    Public Declare Function IKPie Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByRef PrintRect As IKRECT, _
    ByVal x1 As Integer, _
    ByVal y1 As Integer, _
    ByVal x2 As Integer, _
    ByVal y2 As Integer, _
    ByRef DrawInfo As IKPRINT_DRAWINFO, _
    ByVal DeviceMode As Byte) As Integer

    ''' <summary>
    ''' The three poly routines share one shape: lpPoint with its count Points, DrawInfo and
    ''' DeviceMode.
    ''' </summary>
    Public Declare Function IKPolyBezier Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef DrawInfo As IKPRINT_DRAWINFO, _
    ByVal DeviceMode As Byte) As Integer

    Public Declare Function IKPolygon Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef DrawInfo As IKPRINT_DRAWINFO, _
    ByVal DeviceMode As Byte) As Integer

    Public Declare Function IKPolyline Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByRef lpPoint As IKPOINT, _
    ByVal Points As Integer, _
    ByRef DrawInfo As IKPRINT_DRAWINFO, _
    ByVal DeviceMode As Byte) As Integer

    ''' <summary>
    ''' Takes two device-context Integers, phDC and dhDC.
    ''' </summary>
    Public Declare Function IKPreviewInit Lib "IK7PRINT.DLL" ( _
    ByVal phDC As Integer, _
    ByVal dhDC As Integer) As Integer

    ''' <summary>
    ''' Takes only the hDC, as the other document and page calls do.
    ''' </summary>
    Public Declare Function IKPrintAbortDoc Lib "IK7PRINT.DLL" ( _
    ByVal hDC As Integer) As Integer

    ''' <summary>
    ''' Returns an Integer; IKPrintDeleteDC, IKPrintStartDoc, IKPrintStartPage, IKPrintEndPage,
    ''' IKPrintEndDoc and IKPrintAbortDoc each take an hDC, so the same device-context value must be
    ''' passed through all of them.
    ''' </summary>
    Public Declare Function IKPrintCreateDC Lib "IK7PRINT.DLL" ( _
    ByRef PrinterName As String, _
    ByRef PrintFileName As String, _
    ByVal DevMode As Integer, _
    ByVal Mode As Integer) As Integer

    ''' <summary>
    ''' Takes the hDC that the document and page calls used.
    ''' </summary>
    Public Declare Function IKPrintDeleteDC Lib "IK7PRINT.DLL" ( _
    ByVal hDC As Integer) As Integer

    ''' <summary>
    ''' IkPrnDlg is ByRef, so the dialog's selections can be written into the caller's structure.
    ''' </summary>
    Public Declare Function IKPrintDlg Lib "IK7PRINT.DLL" ( _
    ByVal hWnd As Integer, _
    ByVal hDevMode As Integer, _
    ByRef IkPrnDlg As IKPRINT_DIALOG) As Integer

    ''' <summary>
    ''' Takes only the hDC.
    ''' </summary>
    Public Declare Function IKPrintEndDoc Lib "IK7PRINT.DLL" ( _
    ByVal hDC As Integer) As Integer

    ''' <summary>
    ''' Takes only the hDC.
    ''' </summary>
    Public Declare Function IKPrintEndPage Lib "IK7PRINT.DLL" ( _
    ByVal hDC As Integer) As Integer

    ''' <summary>
    ''' Takes a printer name and a capability number and returns an Integer count.
    ''' </summary>
    Public Declare Function IKPrintGetArrayNum Lib "IK7PRINT.DLL" ( _
    ByRef PrinterName As String, _
    ByVal CapNo As Short) As Integer

    ''' <summary>
    ''' A Sub taking the token; pass the value IKPrintGdipStart returned.
    ''' </summary>
    Public Declare Sub IKPrintGdipEnd Lib "IK7PRINT.DLL" ( _
    ByVal token As Integer)

    ''' <summary>
    ''' Returns the Integer token that IKPrintGdipEnd expects.
    ''' </summary>
    Public Declare Function IKPrintGdipStart Lib "IK7PRINT.DLL" () As Integer

    ''' <summary>
    ''' Takes hDC and hWnd, the usual Caption and Message strings with ButtonName, and DocName.
    ''' </summary>
    Public Declare Function IKPrintStartDoc Lib "IK7PRINT.DLL" ( _
    ByVal hDC As Integer, _
    ByVal hWnd As Integer, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef ButtonName As String, _
    ByRef DocName As String) As Integer

    ''' <summary>
    ''' Takes only the hDC.
    ''' </summary>
    Public Declare Function IKPrintStartPage Lib "IK7PRINT.DLL" ( _
    ByVal hDC As Integer) As Integer

    ''' <summary>
    ''' Same shape as IKFillRect.
    ''' </summary>
    Public Declare Function IKRectangle Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByRef PrintRect As IKRECT, _
    ByRef DrawInfo As IKPRINT_DRAWINFO, _
    ByVal DeviceMode As Byte) As Integer

    ''' <summary>
    ''' Gives back a handle obtained from IKGetDevModeHandle.
    ''' </summary>
    Public Declare Function IKReleaseDevModeHandle Lib "IK7PRINT.DLL" ( _
    ByVal DevMode As Integer) As Integer

    ''' <summary>
    ''' x and y sit between the rectangle and DrawInfo.
    ''' </summary>
    Public Declare Function IKRoundRect Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByRef PrintRect As IKRECT, _
    ByVal x As Integer, _
    ByVal y As Integer, _
    ByRef DrawInfo As IKPRINT_DRAWINFO, _
    ByVal DeviceMode As Byte) As Integer

    ''' <summary>
    ''' The file name comes first and the device-mode handle second.
    ''' </summary>
    Public Declare Function IKSaveDevModeHandle Lib "IK7PRINT.DLL" ( _
    ByRef PrintFileName As String, _
    ByVal hDevMode As Integer) As Integer

    ''' <summary>
    ''' Takes the printer name as a ByRef String.
    ''' </summary>
    Public Declare Function IKSetDefaultPrinter Lib "IK7PRINT.DLL" ( _
    ByRef PrinterName As String) As Integer

    ''' <summary>
    ''' The write counterpart of IKGetDevModeInfo with the same arguments.
    ''' </summary>
    Public Declare Function IKSetDevModeInfo Lib "IK7PRINT.DLL" ( _
    ByVal hDevMode As Integer, _
    ByRef DevModeInfo As IKPRINT_DEVMODEINFO) As Integer

    ''' <summary>
    ''' Color is one Integer rather than the three Bytes IKGetPixel returns.
    ''' </summary>
    Public Declare Function IKSetPixel Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByVal x As Integer, _
    ByVal y As Integer, _
    ByVal Color As Integer, _
    ByVal DeviceMode As Byte) As Integer

    ''' <summary>
    ''' Takes a window handle and a print file name.
    ''' </summary>
    Public Declare Function IKSetPrint Lib "IK7PRINT.DLL" ( _
    ByVal hWnd As Integer, _
    ByRef PrintFileName As String) As Integer

    ''' <summary>
    ''' Draws at x, y with TextInfo, with no rectangle.
    ''' </summary>
    Public Declare Function IKTextOut Lib "IK7PRINT.DLL" ( _
    ByVal DeviceValue As Integer, _
    ByVal x As Integer, _
    ByVal y As Integer, _
    ByRef TextInfo As IKPRINT_TEXTINFO, _
    ByRef Text As String, _
    ByVal DeviceMode As Byte) As Integer

    '---------------------------------------------------------------------
    ' IK7SCAN
    '---------------------------------------------------------------------

    Public Declare Function IKScanCloseDS Lib "IK7SCAN.DLL" ( _
    ByVal AppHandle As Integer, _
    ByVal SrcHandle As Integer) As Integer

    ''' <summary>
    ''' BeforeScanProc, ScanningProc and AfterScanProc are Integers, not delegates, so the marshaler
    ''' passes them through unchanged. Index is ByRef and can be written by the native side.
    ''' </summary>
    Public Declare Function IKScanExec Lib "IK7SCAN.DLL" ( _
    ByVal AppHandle As Integer, _
    ByVal SrcHandle As Integer, _
    ByRef Image As IKSCAN_EXEC, _
    ByVal BeforeScanProc As Integer, _
    ByVal ScanningProc As Integer, _
    ByVal AfterScanProc As Integer, _
    ByRef Index As Integer) As Integer

    ''' <summary>
    ''' List is a ByRef Short paired with ListNum; pass the first element of a Short array sized to
    ''' ListNum.
    ''' </summary>
    Public Declare Function IKScanGetBitDepth Lib "IK7SCAN.DLL" ( _
    ByVal AppHandle As Integer, _
    ByVal SrcHandle As Integer, _
    ByRef ScanDsName As String, _
    ByVal PixelType As Short, _
    ByRef List As Short, _
    ByVal ListNum As Integer) As Integer

    ''' <summary>
    ''' Numeric entries come back through List (Single) and text through StringList, along with
    ''' CurrentIndex and DefaultIndex. ListNum goes with List as its count.
    ''' </summary>
    Public Declare Function IKScanGetCapEnum Lib "IK7SCAN.DLL" ( _
    ByVal AppHandle As Integer, _
    ByVal SrcHandle As Integer, _
    ByRef ScanDsName As String, _
    ByVal CapNo As Short, _
    ByRef ConType As Short, _
    ByRef List As Single, _
    ByRef StringList As String, _
    ByRef CurrentIndex As Integer, _
    ByRef DefaultIndex As Integer, _
    ByVal ListNum As Integer) As Integer

    ''' <summary>
    ''' ConType and an IKSCAN_RANGE come back ByRef for one CapNo.
    ''' </summary>
    Public Declare Function IKScanGetCapRange Lib "IK7SCAN.DLL" ( _
    ByVal AppHandle As Integer, _
    ByVal SrcHandle As Integer, _
    ByRef ScanDsName As String, _
    ByVal CapNo As Short, _
    ByRef ConType As Short, _
    ByRef Value As IKSCAN_RANGE) As Integer

    ''' <summary>
    ''' Needs only the AppHandle and a source name, not an open SrcHandle.
    ''' </summary>
    Public Declare Function IKScanGetDSInfo Lib "IK7SCAN.DLL" ( _
    ByVal AppHandle As Integer, _
    ByRef ScanDsName As String, _
    ByRef DS As IKSCAN_DATASOURCEINFO) As Integer

    ''' <summary>
    ''' Width and Height come back as Singles in the units UnitMode selects. IKScanGetPhysicalSize
    ''' has the same signature.
    ''' </summary>
    Public Declare Function IKScanGetMinimumSize Lib "IK7SCAN.DLL" ( _
    ByVal AppHandle As Integer, _
    ByVal SrcHandle As Integer, _
    ByRef ScanDsName As String, _
    ByVal ScanMode As Short, _
    ByVal UnitMode As Short, _
    ByRef Width As Single, _
    ByRef Height As Single) As Integer

    ''' <summary>
    ''' Same argument list as IKScanGetMinimumSize.
    ''' </summary>
    Public Declare Function IKScanGetPhysicalSize Lib "IK7SCAN.DLL" ( _
    ByVal AppHandle As Integer, _
    ByVal SrcHandle As Integer, _
    ByRef ScanDsName As String, _
    ByVal ScanMode As Short, _
    ByVal UnitMode As Short, _
    ByRef Width As Single, _
    ByRef Height As Single) As Integer

    ''' <summary>
    ''' ListNum is a Short here, while IKScanGetBitDepth and IKScanGetCapEnum take an Integer, so a
    ''' count variable shared between them needs the matching type.
    ''' </summary>
    Public Declare Function IKScanGetPixelType Lib "IK7SCAN.DLL" ( _
    ByVal AppHandle As Integer, _
    ByVal SrcHandle As Integer, _
    ByRef ScanDsName As String, _
    ByRef List As Short, _
    ByVal ListNum As Short) As Integer

    ''' <summary>
    ''' Takes a hWnd and returns an Integer. The other scan routines take an AppHandle first, and
    ''' IKScanTerminate takes only that AppHandle.
    ''' </summary>
    Public Declare Function IKScanInitialize Lib "IK7SCAN.DLL" ( _
    ByVal hWnd As Integer, _
    ByVal MajorNum As Short, _
    ByVal MinorNum As Short, _
    ByRef VersionInfo As String, _
    ByRef Manufacturer As String, _
    ByRef ProductFamily As String, _
    ByRef ProductName As String) As Integer

    ''' <summary>
    ''' Value is a ByRef Integer written for the given CapNo.
    ''' </summary>
    Public Declare Function IKScanIsCapSupported Lib "IK7SCAN.DLL" ( _
    ByVal AppHandle As Integer, _
    ByVal SrcHandle As Integer, _
    ByRef ScanDsName As String, _
    ByVal CapNo As Short, _
    ByRef Value As Integer) As Integer

    ''' <summary>
    ''' List is a ByRef String and SourceCount a ByRef Short. IKScanListLen takes the same AppHandle
    ''' and returns an Integer.
    ''' </summary>
    Public Declare Function IKScanList Lib "IK7SCAN.DLL" ( _
    ByVal AppHandle As Integer, _
    ByRef List As String, _
    ByRef SourceCount As Short) As Integer

    ''' <summary>
    ''' Takes only the AppHandle.
    ''' </summary>
    Public Declare Function IKScanListLen Lib "IK7SCAN.DLL" ( _
    ByVal AppHandle As Integer) As Integer

    ''' <summary>
    ''' Returns an Integer that fits the SrcHandle parameter IKScanCloseDS and the capability
    ''' routines take.
    ''' </summary>
    Public Declare Function IKScanOpenDS Lib "IK7SCAN.DLL" ( _
    ByVal AppHandle As Integer, _
    ByRef ScanDsName As String) As Integer

    ''' <summary>
    ''' Fills IKSCAN_DATASOURCEINFO ByRef for the selected source.
    ''' </summary>
    Public Declare Function IKScanSelect Lib "IK7SCAN.DLL" ( _
    ByVal AppHandle As Integer, _
    ByRef SelectDS As IKSCAN_DATASOURCEINFO) As Integer

    ''' <summary>
    ''' Takes only the AppHandle from IKScanInitialize.
    ''' </summary>
    Public Declare Function IKScanTerminate Lib "IK7SCAN.DLL" ( _
    ByVal AppHandle As Integer) As Integer

    '---------------------------------------------------------------------
    ' IK7RASTOVECT
    '---------------------------------------------------------------------

    Public Declare Function IKRasterToVector Lib "IK7RASTOVECT.DLL" ( _
    ByVal Handle As Integer, _
    ByVal BlackOnWhite As Integer, _
    ByVal Tolerance As Short, _
    ByVal TimeOutSeconds As Integer, _
    ByVal UserProc As WindowProcDelegate, _
    ByRef Caption As String, _
    ByRef Message As String, _
    ByRef Button As String) As Integer

    '---------------------------------------------------------------------
    ' IK7VECTCOM
    '---------------------------------------------------------------------

    Public Declare Function IKCreateVectImage Lib "IK7VECTCOM.DLL" ( _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal Xdpi As Integer, _
    ByVal Ydpi As Integer) As Integer

    ''' <summary>
    ''' IKCreateVectImage plus a leading Type_ argument.
    ''' </summary>
    Public Declare Function IKCreateVectImageEx Lib "IK7VECTCOM.DLL" ( _
    ByVal Type_ As Integer, _
    ByVal Width As Integer, _
    ByVal Height As Integer, _
    ByVal Xdpi As Integer, _
    ByVal Ydpi As Integer) As Integer

    ''' <summary>
    ''' Separate destination and source origins, with Double XScale and YScale and a Black Integer
    ''' flag. Mbh is the same parameter name IKVectorToRaster uses.
    ''' </summary>
    Public Declare Function IKDrawVectObject Lib "IK7VECTCOM.DLL" ( _
    ByVal hDC As Integer, _
    ByVal Mbh As Integer, _
    ByVal DstOrgX As Integer, _
    ByVal DstOrgY As Integer, _
    ByVal SrcOrgX As Integer, _
    ByVal SrcOrgY As Integer, _
    ByVal XScale As Double, _
    ByVal YScale As Double, _
    ByVal Black As Integer) As Integer


    ''' <summary>
    ''' A Sub taking the token returned by IKVectorGdipStart.
    ''' </summary>
    Public Declare Sub IKVectorGdipEnd Lib "IK7VECTCOM.DLL" ( _
        ByVal token As Integer)

    ''' <summary>
    ''' Returns the Integer token IKVectorGdipEnd expects.
    ''' </summary>
    Public Declare Function IKVectorGdipStart Lib "IK7VECTCOM.DLL" () As Integer

    ''' <summary>
    ''' Turns an Mbh into a raster result using BitCount, a Black flag and a background colour given
    ''' as three Bytes; IKRasterToVector in IK7RASTOVECT works in the other direction from an image
    ''' Handle.
    ''' </summary>
    Public Declare Function IKVectorToRaster Lib "IK7VECTCOM.DLL" ( _
    ByVal Mbh As Integer, _
    ByVal BitCount As Short, _
    ByVal Black As Integer, _
    ByVal BackRed As Byte, _
    ByVal BackGre As Byte, _
    ByVal BackBlu As Byte) As Integer

End Module
