' STAND-IN for ThoughtWorks.QRCode's encoder, which no registry serves: the members the status pages
' call (HES7120_PV Frm_PVStatus, HGM7200N Frm_GenStatus), handing the encoding to the QRCoder package.
Imports System.Drawing

Namespace ThoughtWorks.QRCode.Codec
    Public Class QRCodeEncoder
        Public Enum ENCODE_MODE
            ALPHA_NUMERIC
            NUMERIC
            [BYTE]
        End Enum

        Public Enum ERROR_CORRECTION
            L
            M
            Q
            H
        End Enum

        Public Property QRCodeEncodeMode As ENCODE_MODE = ENCODE_MODE.BYTE
        Public Property QRCodeErrorCorrect As ERROR_CORRECTION = ERROR_CORRECTION.M
        ''' <summary>0 = the smallest version that holds the text.</summary>
        Public Property QRCodeVersion As Integer = 7
        ''' <summary>Pixels per module.</summary>
        Public Property QRCodeScale As Integer = 4
        Public Property QRCodeBackgroundColor As Color = Color.White
        Public Property QRCodeForegroundColor As Color = Color.Black

        Public Function Encode(ByVal content As String) As Bitmap
            Using gen As New QRCoder.QRCodeGenerator()
                Using data As QRCoder.QRCodeData = gen.CreateQrCode(content, CType(QRCodeErrorCorrect, QRCoder.QRCodeGenerator.ECCLevel), False, False, QRCoder.QRCodeGenerator.EciMode.Default, If(QRCodeVersion = 0, -1, QRCodeVersion))
                    Using code As New QRCoder.QRCode(data)
                        Return code.GetGraphic(QRCodeScale, QRCodeForegroundColor, QRCodeBackgroundColor, False)
                    End Using
                End Using
            End Using
        End Function
    End Class
End Namespace
