Imports System
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Drawing.Imaging

Namespace libZPlay
#Region "Constant Definitions"
	#Region "Enumeration fo ZPlay"

        ''' <summary>
        ''' Values are single bits (1, 2, 4, 8), so time formats can be combined with Or and tested
        ''' with And.
        ''' </summary>
        Public Enum TTimeFormat As UInteger
            tfMillisecond = &H1
            tfSecond = &H2
            tfHMS = &H4
            tfSamples = &H8
        End Enum

        ''' <summary>
        ''' Concrete formats run from 0 to 9; sfAutodetect at 1000 lies outside that range, so it
        ''' never equals a real format value.
        ''' </summary>
        Public Enum TStreamFormat
            sfUnknown = 0
            sfMp3 = 1
            sfOgg = 2
            sfWav = 3
            sfPCM = 4
            sfFLAC = 5
            sfFLACOgg = 6
            sfAC3 = 7
            sfAacADTS = 8
            sfWaveIn = 9
            sfAutodetect = 1000
        End Enum

        ''' <summary>
        ''' Each capability is its own bit from &amp;H1 to &amp;H40, so a capability mask is tested
        ''' one member at a time with And.
        ''' </summary>
        Public Enum TWaveOutFunctionality As UInteger
            supportPitchControl = &H1
            supportPlaybackRateControl = &H2
            supportVolumeControl = &H4
            supportSeparateLeftRightVolume = &H8
            supportSync = &H10
            supportSampleAccuratePosition = &H20
            supportDirectSound = &H40
        End Enum

        ''' <summary>
        ''' There is one bit per rate, depth and channel combination, from &amp;H1 up to &amp;H800;
        ''' format_invalid is 0, the value of a mask with no bit set.
        ''' </summary>
        Public Enum TWaveOutFormat As UInteger
            format_invalid = 0
            format_11khz_8bit_mono = &H1
            format_11khz_8bit_stereo = &H2
            format_11khz_16bit_mono = &H4
            format_11khz_16bit_stereo = &H8
            format_22khz_8bit_mono = &H10
            format_22khz_8bit_stereo = &H20
            format_22khz_16bit_mono = &H40
            format_22khz_16bit_stereo = &H80
            format_44khz_8bit_mono = &H100
            format_44khz_8bit_stereo = &H200
            format_44khz_16bit_mono = &H400
            format_44khz_16bit_stereo = &H800
        End Enum

        ''' <summary>
        ''' UInteger.MaxValue has all 32 bits set, the same bit pattern as -1 in a signed Integer.
        ''' </summary>
        Public Enum TWaveInMapper As UInteger
            WaveInWaveMapper = UInteger.MaxValue
        End Enum

        Public Enum TID3Version
            id3Version1 = 1
            id3Version2 = 2
        End Enum


        ''' <summary>
        ''' The values are powers of two, so each seek method is a single bit and no two members
        ''' collide.
        ''' </summary>
        Public Enum TSeekMethod
            smFromBeginning = 1
            smFromEnd = 2
            smFromCurrentForward = 4
            smFromCurrentBackward = 8
        End Enum

        Public Enum TSettingID
            sidWaveBufferSize = 1
            sidAccurateLength = 2
            sidAccurateSeek = 3
            sidSamplerate = 4
            sidChannelNumber = 5
            sidBitPerSample = 6
            sidBigEndian = 7
        End Enum

        #End Region

        #Region "Enumeration for Effects (FFT, Equalizer, VST, etc...)"
        ''' <summary>
        ''' There are no explicit values, so dmPeaks is 0 and dmAutoCorrelation is 1.
        ''' </summary>
        Public Enum TBPMDetectionMethod
            dmPeaks
            dmAutoCorrelation
        End Enum

        ''' <summary>
        ''' These members are size limits, a width of 100 and a height of 60, rather than
        ''' alternatives to choose between.
        ''' </summary>
        Public Enum TFFTGraphSize
            FFTGraphMinWidth = 100
            FFTGraphMinHeight = 60
        End Enum
        Public Enum TFFTGraphHorizontalScale
            gsLogarithmic
            gsLinear
        End Enum
        Public Enum TFFTGraphType
            gtLinesLeftOnTop
            gtLinesRightOnTop
            gtAreaLeftOnTop
            gtAreaRightOnTop
            gtBarsLeftOnTop
            gtBarsRightOnTop
            gtSpectrum
        End Enum

        ''' <summary>
        ''' Numbering starts at 1, so 0, the default of an uninitialized field, is not a valid
        ''' window.
        ''' </summary>
        Public Enum TFFTWindow
            fwRectangular = 1
            fwHamming = 2
            fwHann = 3
            fwCosine = 4
            fwLanczos = 5
            fwBartlett = 6
            fwTriangular = 7
            fwGauss = 8
            fwBartlettHann = 9
            fwBlackman = 10
            fwNuttall = 11
            fwBlackmanHarris = 12
            fwBlackmanNuttall = 13
            fwFlatTop = 14
        End Enum
    #End Region
#End Region

#Region "Structure Definitions"

#Region "Structure for ZPlay"

        #Region "Structures for public APIs of ZPlay"
        ''' <summary>
        ''' Explicit offsets pin every field to a fixed byte position so the structure matches
        ''' native memory, and CharSet.Unicode makes Description marshal as a wide-character string.
        ''' </summary>
        <StructLayout(LayoutKind.Explicit, CharSet:=CharSet.Unicode)> _
        Public Structure TStreamInfo

            <FieldOffset(0)> _
            Public SamplingRate As Integer

            '1=mono, 2=stereo,... 
            <FieldOffset(4)> _
            Public ChannelNumber As Integer

            ''' <summary>
            ''' The field sits at offset 8 and the next one starts at 12, which gives VBR four bytes
            ''' and matches the default marshalling of Boolean as a 4-byte Win32 BOOL.
            ''' </summary>
            <FieldOffset(8)> _
            Public VBR As Boolean

            'in bits per second
            <FieldOffset(12)> _
            Public Bitrate As Integer

            ''' <summary>
            ''' TStreamTime takes 28 bytes (12 bytes of counters plus a 16-byte TStreamHMSTime), so
            ''' Length spans offsets 16 to 43 and Description sits at 48, the first 8-byte boundary after it.
            ''' </summary>
            <FieldOffset(16)> _
            Public Length As TStreamTime

            'can contain some information about the codecs used to decode this stream
            '(a reference field sits on a pointer-size boundary: 48, not 44, on a 64-bit runtime)
            <FieldOffset(48)> _
            Public Description As String
        End Structure

        ''' <summary>
        ''' Five 4-byte UInteger fields fill offsets 0 to 19, which puts ProductName at 20.
        ''' </summary>
        <StructLayout(LayoutKind.Explicit, CharSet:=CharSet.Unicode)> _
        Public Structure TWaveInInfo

            <FieldOffset(0)> _
            Public ManufacturerID As UInteger

            <FieldOffset(4)> _
            Public ProductID As UInteger

            <FieldOffset(8)> _
            Public DriverVersion As UInteger

            <FieldOffset(12)> _
            Public Formats As UInteger

            <FieldOffset(16)> _
            Public Channels As UInteger

            <FieldOffset(20)> _
            Public ProductName As String
        End Structure

        ''' <summary>
        ''' The seven string fields sit 4 bytes apart, so the layout matches seven consecutive
        ''' 32-bit pointers in the order Title to Genre.
        ''' </summary>
        <StructLayout(LayoutKind.Explicit, CharSet:=CharSet.Unicode)> _
        Public Structure TID3Info

            <FieldOffset(0)> _
            Public Title As String

            <FieldOffset(4)> _
            Public Artist As String

            <FieldOffset(8)> _
            Public Album As String

            <FieldOffset(12)> _
            Public Year As String

            <FieldOffset(16)> _
            Public Comment As String

            <FieldOffset(20)> _
            Public Track As String

            <FieldOffset(24)> _
            Public Genre As String
        End Structure

        ''' <summary>
        ''' 公用结构
        ''' </summary>
        Public Structure TID3InfoEx
            ''' <summary>
            ''' Unlike TID3Info, this type has no StructLayout or field offsets, and it carries
            ''' extra tag fields plus a BPM number and a picture.
            ''' </summary>
            Public Title, Artist, Album, Year, Comment, Track, Genre, AlbumArtist, Composer, OriginalArtist, Copyright, URL, Encoder, Publisher As String
            Public BPM As Integer
            Public Picture As TID3Picture
        End Structure

        Public Structure TID3Picture
            Public PicturePresent As Boolean
            Public PictureType As Integer
            Public Description As String
            Public Bitmap As Bitmap
            Public BitStream As IO.MemoryStream
        End Structure

    #End Region

    #Region "Structure for stream/file duration"

        ''' <summary>
        ''' Two 4-byte counters give an 8-byte structure.
        ''' </summary>
        <StructLayout(LayoutKind.Explicit)> _
        Public Structure TStreamLoadInfo
            <FieldOffset(0)> _
            Public NumberOfBuffers As UInteger
            <FieldOffset(4)> _
            Public NumberOfBytes As UInteger
        End Structure

        'record, structure to contain time of the file/stream position
        <StructLayout(LayoutKind.Explicit)> _
        Public Structure TStreamTime
            'full seconds value
            <FieldOffset(0)> _
            Public sec As UInteger

            'additional miliseconds +0-999 value
            <FieldOffset(4)> _
            Public ms As UInteger

            'value in samples
            <FieldOffset(8)> _
            Public samples As UInteger

            'record, structure to contain elements of full time format value
            <FieldOffset(12)> _
            Public hms As TStreamHMSTime
        End Structure

        ''' <summary>
        ''' Four 4-byte fields make this structure 16 bytes, which fixes the size of TStreamTime and
        ''' with it the Description offset in TStreamInfo. For example, a position of sec 3725 and
        ''' ms 500 reads here as hour 1, minute 2, second 5, millisecond 500.
        ''' </summary>
        <StructLayout(LayoutKind.Explicit)> _
        Public Structure TStreamHMSTime
            <FieldOffset(0)> _
            Public hour As UInteger
            <FieldOffset(4)> _
            Public minute As UInteger
            <FieldOffset(8)> _
            Public second As UInteger
            <FieldOffset(12)> _
            Public millisecond As UInteger
        End Structure

        #End Region

        #Region "Structure for Effects (FFT, Equalizer, Visual Effects, VST, etc...)"
        #End Region

#End Region
#End Region
#Region "Delegate for Callback Message"
	''' <summary>
	''' Native code calls back through this signature, so a delegate of this type handed to it must
	''' stay referenced for as long as it may be called, or the garbage collector can reclaim it.
	''' </summary>
	Public Delegate Function TCallbackFunc(ByVal objptr As UInteger, ByVal user_data As Integer, ByVal msg As TCallbackMessage, ByVal param1 As UInteger, ByVal param2 As UInteger) As Integer
#End Region

End Namespace
