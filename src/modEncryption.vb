''' <summary>
''' Converts text to and from Base64 through its UTF-8 bytes; the two functions are inverses, so
''' decoding an encoded string returns it.
''' </summary>
Module modEncryption

    ''' <summary>
    ''' 원문문자열을 base64문자열로 변환
    ''' </summary>
    Function Convert_StrToBase64(Str As String) As String
        Dim bytArray() As Byte
        bytArray = System.Text.Encoding.UTF8.GetBytes(Str)
        Convert_StrToBase64 = System.Convert.ToBase64String(bytArray)
    End Function

    ''' <summary>
    ''' base64문자열을 원문 문자열로 변환
    '''</summary>
    Function Convert_Base64ToStr(Str As String) As String
        Dim bytArray() As Byte
        ' Input that is not valid Base64 throws here, uncaught.
        bytArray = System.Convert.FromBase64String(Str)
        Convert_Base64ToStr = System.Text.Encoding.UTF8.GetString(bytArray)
    End Function


End Module
