' Stand-in for GenCode128, the Code 128 barcode library the program imports (StokEkle draws a
' barcode with Code128Rendering.MakeBarcodeImage; SFisDegistir.ZarfVeSatirlar imports Code128Content).
' No registry serves it, so ZXing.Net (NuGet) encodes the text and draws the bars.
Imports ZXing
Imports ZXing.Common
Imports ZXing.OneD

Namespace Global.GenCode128

    ''' <summary>The text's Code 128 bars, start and stop codes included, without quiet zones.</summary>
    Public Class Code128Content
        Public ReadOnly Modules As Boolean()

        Public Sub New(ByVal InputData As String)
            Modules = New Code128Writer().encode(InputData)
        End Sub
    End Class

    Public NotInheritable Class Code128Rendering
        ' A quiet zone is ten narrow bars wide on each side.
        Private Const QuietWidth As Integer = 10

        ''' <summary>
        ''' Draws InputData as a Code 128 barcode, BarWeight pixels to the narrowest bar, with a
        ''' quiet zone on both sides when AddQuietZone is set. The height is 15% of the bars' width.
        ''' </summary>
        Public Shared Function MakeBarcodeImage(ByVal InputData As String, ByVal BarWeight As Integer, ByVal AddQuietZone As Boolean) As Image
            Dim content As New Code128Content(InputData)
            Dim margin As Integer = If(AddQuietZone, 2 * QuietWidth, 0)
            Dim writer As New BarcodeWriter()
            writer.Format = BarcodeFormat.CODE_128
            writer.Options = New EncodingOptions()
            writer.Options.PureBarcode = True
            writer.Options.Margin = margin
            writer.Options.Width = (content.Modules.Length + margin) * BarWeight
            writer.Options.Height = CInt(Math.Ceiling(content.Modules.Length * BarWeight * 0.15))
            Return writer.Write(InputData)
        End Function
    End Class

End Namespace
