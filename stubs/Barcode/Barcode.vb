' Stand-in for the handheld's scanner library (namespace Barcode), which needs the device itself.
' The settings are only held; nothing decodes an image. While EnableScanner is True, each line read
' from standard input is one scan, raised as OnRead on the thread that enabled the scanner.
Imports System.ComponentModel
Imports System.Threading

Namespace Barcode

    Public Class Barcode
        Inherits Component

        Public Event OnRead(ByVal sender As Object, ByVal readerData As Symbol.Barcode.ReaderData)

        Public BufferSize As Integer
        Public DeviceName As String
        Public DecoderParameters As New DecoderParams
        Public ReaderParameters As New ReaderParams
        Public ScanParameters As New ScanParams

        Private Enabled As Boolean
        Private Context As SynchronizationContext
        Private Reader As Thread

        Public Property EnableScanner As Boolean
            Get
                Return Enabled
            End Get
            Set(ByVal value As Boolean)
                Enabled = value
                If value Then
                    Context = If(SynchronizationContext.Current, New SynchronizationContext)
                    If Reader Is Nothing Then
                        Reader = New Thread(AddressOf ReadInput)
                        Reader.IsBackground = True
                        Reader.Start()
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' Raises one successful read of the text on the calling thread, as a scan of a label does.
        ''' </summary>
        Public Sub Scan(ByVal text As String)
            RaiseEvent OnRead(Me, New Symbol.Barcode.ReaderData(Symbol.Results.SUCCESS, text))
        End Sub

        Private Sub ReadInput()
            Dim line As String = Console.In.ReadLine()
            While line IsNot Nothing
                If Enabled Then
                    Context.Post(Sub(state) If Enabled Then Scan(CStr(state)), line)
                End If
                line = Console.In.ReadLine()
            End While
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Enabled = False
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class DecoderParams
        Public CODABAR, CODE128, CODE39, CODE93, D2OF5, EAN13, EAN8, I2OF5, KOREAN_3OF5, MSI, UPCA, UPCE0 As DisabledEnabled
        Public CODABARParams As New CodabarParams
        Public CODE128Params As New Code128Params
        Public CODE39Params As New Code39Params
        Public CODE93Params As New RedundancyParams
        Public D2OF5Params As New RedundancyParams
        Public EAN8Params As New Ean8Params
        Public I2OF5Params As New I2of5Params
        Public MSIParams As New MsiParams
        Public UPCAParams As New UpcParams
        Public UPCE0Params As New UpcParams
    End Class

    Public Class RedundancyParams
        Public Redundancy As Boolean
    End Class

    Public Class CodabarParams
        Public ClsiEditing, NotisEditing, Redundancy As Boolean
    End Class

    Public Class Code128Params
        Public EAN128, ISBT128, Other128, Redundancy As Boolean
    End Class

    Public Class Code39Params
        Public Code32Prefix, Concatenation, ConvertToCode32, FullAscii, Redundancy, ReportCheckDigit, VerifyCheckDigit As Boolean
    End Class

    Public Class Ean8Params
        Public ConvertToEAN13 As Boolean
    End Class

    Public Class I2of5Params
        Public CheckDigitScheme As Symbol.Barcode.I2OF5.CheckDigitSchemes
        Public ConvertToEAN13, Redundancy, ReportCheckDigit As Boolean
    End Class

    Public Class MsiParams
        Public CheckDigitCount As Symbol.Barcode.MSI.CheckDigitCounts
        Public CheckDigitScheme As Symbol.Barcode.MSI.CheckDigitSchemes
        Public Redundancy, ReportCheckDigit As Boolean
    End Class

    Public Class UpcParams
        Public Preamble As Symbol.Barcode.UPC.Preambles
        Public ConvertToUPCA, ReportCheckDigit As Boolean
    End Class

    Public Class ReaderParams
        Public ReaderSpecific As New ReaderSpecificParams
    End Class

    Public Class ReaderSpecificParams
        Public ContactSpecific As New ContactParams
        Public ImagerSpecific As New ImagerParams
        Public LaserSpecific As New LaserParams
    End Class

    Public Class ContactParams
        Public InitialScanTime, PulseDelay, QuietZoneRatio As Integer
    End Class

    Public Class ImagerParams
        Public AimDuration, BeamTimer, ImageCaptureTimeout, ImageCompressionTimeout, PointerTimer, VFFeedbackTime As Integer
        Public AimMode As AIM_MODE
        Public AimType As AIM_TYPE
        Public DPMMode As DPM_MODE
        Public FocusMode As FOCUS_MODE
        Public FocusPosition As FOCUS_POSITION
        Public IlluminationMode As ILLUMINATION_MODE
        Public Inverse1DMode As INVERSE1D_MODE
        Public LinearSecurityLevel As LINEAR_SECURITY_LEVEL
        Public PicklistMode, PoorQuality1DMode As DisabledEnabled
        Public PicklistModeEx As PICKLIST_MODE
        Public VFFeedback As VIEWFINDER_FEEDBACK
        Public VFMode As VIEWFINDER_MODE
        Public VFPosition As New Position
    End Class

    Public Class Position
        Public Bottom, Left, Right, Top As Integer
    End Class

    Public Class LaserParams
        Public AimDuration, BeamTimer, PointerTimer, RasterHeight As Integer
        Public AimMode As AIM_MODE
        Public AimType As AIM_TYPE
        Public BidirRedundancy, ControlScanLed, KlasseEinsEnable, NarrowBeam, ScanLedLogicLevel As DisabledEnabled
        Public DBPMode As DBP_MODE
        Public LinearSecurityLevel As LINEAR_SECURITY_LEVEL
        Public RasterMode As RASTER_MODE
    End Class

    Public Class ScanParams
        Public BeepFrequency, BeepTime, LedTime As Integer
        Public CodeIdType As CodeIdTypes
        Public ScanType As ScanTypes
        Public WaveFile As String
    End Class

    Public Enum DisabledEnabled
        Disabled = 0
        Enabled = 1
        [Default] = 2
    End Enum

    Public Enum AIM_MODE
        [Default] = 255
    End Enum

    Public Enum AIM_TYPE
        [Default] = 255
    End Enum

    Public Enum DPM_MODE
        [Default] = 255
    End Enum

    Public Enum FOCUS_MODE
        [Default] = 255
    End Enum

    Public Enum FOCUS_POSITION
        [Default] = 255
    End Enum

    Public Enum ILLUMINATION_MODE
        [Default] = 255
    End Enum

    Public Enum INVERSE1D_MODE
        [Default] = 255
    End Enum

    Public Enum LINEAR_SECURITY_LEVEL
        [Default] = 255
    End Enum

    Public Enum PICKLIST_MODE
        [Default] = 255
    End Enum

    Public Enum VIEWFINDER_FEEDBACK
        [Default] = 255
    End Enum

    Public Enum VIEWFINDER_MODE
        [Default] = 255
    End Enum

    Public Enum DBP_MODE
        [Default] = 255
    End Enum

    Public Enum RASTER_MODE
        [Default] = 255
    End Enum

    Public Enum CodeIdTypes
        [Default] = 0
    End Enum

    Public Enum ScanTypes
        [Default] = 0
    End Enum

End Namespace
