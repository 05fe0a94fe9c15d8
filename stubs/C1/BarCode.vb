' Stands in for ComponentOne C1BarCode (C1.Win.C1BarCode.C1BarCode, C1QRCode): Text in, Image out,
' drawn by ZXing.Net.
Imports ZXing

Namespace C1.Win.C1BarCode

    ''' <summary>
    ''' The program's only caller (modDrawFunc.Draw1DBarcode) asks for CType(2, CodeTypeEnum) to print
    ''' the product code on a sales statement: product codes are digit strings of any length (and may be
    ''' alphanumeric), so 2 is Code 128, which encodes any ASCII text of any length.
    ''' </summary>
    Public Enum CodeTypeEnum
        None = 0
        Code39 = 1
        Code128 = 2
        Ean13 = 3
    End Enum

    Public Class C1BarCode
        Inherits System.ComponentModel.Component
        Public Property Text As String = ""
        Public Property CodeType As CodeTypeEnum = CodeTypeEnum.Code128
        ''' <summary>Prints the encoded text under the bars.</summary>
        Public Property ShowText As Boolean

        ''' <summary>A new bitmap of the current Text (Nothing when Text is empty); throws when the
        ''' text can't be encoded in the chosen symbology.</summary>
        Public ReadOnly Property Image As Image
            Get
                If String.IsNullOrEmpty(Text) Then Return Nothing
                Dim format As BarcodeFormat
                Select Case CodeType
                    Case CodeTypeEnum.Code39 : format = BarcodeFormat.CODE_39
                    Case CodeTypeEnum.Ean13 : format = BarcodeFormat.EAN_13
                    Case CodeTypeEnum.Code128 : format = BarcodeFormat.CODE_128
                    Case Else : Throw New InvalidOperationException("No code type chosen.")
                End Select
                Dim writer As New BarcodeWriter With {.Format = format}
                writer.Options = New Common.EncodingOptions With {.Width = 400, .Height = 100, .Margin = 4, .PureBarcode = Not ShowText}
                Return writer.Write(Text)
            End Get
        End Property
    End Class

    Public Class C1QRCode
        Public Property Text As String = ""

        ''' <summary>A new square bitmap of the current Text (UTF-8), or Nothing when Text is empty.</summary>
        Public ReadOnly Property Image As Image
            Get
                If String.IsNullOrEmpty(Text) Then Return Nothing
                Dim writer As New BarcodeWriter With {.Format = BarcodeFormat.QR_CODE}
                writer.Options = New QrCode.QrCodeEncodingOptions With {.Width = 200, .Height = 200, .Margin = 1, .CharacterSet = "UTF-8"}
                Return writer.Write(Text)
            End Get
        End Property
    End Class

End Namespace
