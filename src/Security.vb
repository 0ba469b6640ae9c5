Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Every function here hashes the UTF-8 bytes of the text and returns the digest as Base64. The
''' output cannot be turned back into the input.
''' </summary>
Public Module Security

  ''' <summary>
  ''' Hash a string using MD5.
  ''' </summary>
  ''' <param name="PlainTextString">String to be hashed</param>
  ''' <returns>Base64 hash string</returns>
  Public Function EncryptStringMD5(PlainTextString As String) As String

    ' A Nothing input throws from GetBytes, so callers must pass a string, even an empty one.
    Dim ByteSourceText As Byte() = Encoding.UTF8.GetBytes(PlainTextString)
    Dim Md5 As MD5 = New MD5CryptoServiceProvider()
    Dim ByteHash As Byte() = Md5.ComputeHash(ByteSourceText)

    ' The 16-byte MD5 digest always gives 24 Base64 characters, ending in "==".
    Return Convert.ToBase64String(ByteHash)

  End Function

  ''' <summary>
  ''' Hash a string using HMACMD5.
  ''' </summary>
  ''' <param name="PlainTextString">String to be hashed</param>
  ''' <param name="Salt">Key to use for the hash</param>
  ''' <returns>Base64 hash string</returns>
  Public Function EncryptStringHMACMD5(PlainTextString As String, Salt As String) As String

    Dim ByteSourceText As Byte() = Encoding.UTF8.GetBytes(PlainTextString)
    ' The Salt is UTF-8 encoded and used as the HMAC key, so the same text with a different Salt
    ' gives a different hash.
    Dim Md5 As HMACMD5 = New HMACMD5(Encoding.UTF8.GetBytes(Salt))
    Dim ByteHash As Byte() = Md5.ComputeHash(ByteSourceText)

    Return Convert.ToBase64String(ByteHash)

  End Function

  ''' <summary>
  ''' Hash a string using HMACSHA1.
  ''' </summary>
  ''' <param name="PlainTextString">String to be hashed</param>
  ''' <param name="Salt">Key to use for the hash</param>
  ''' <returns>Base64 hash string</returns>
  Public Function EncryptStringHMACSHA1(PlainTextString As String, Salt As String) As String

    Dim ByteSourceText As Byte() = Encoding.UTF8.GetBytes(PlainTextString)
    Dim Sha1 As HMACSHA1 = New HMACSHA1(Encoding.UTF8.GetBytes(Salt))
    Dim ByteHash As Byte() = Sha1.ComputeHash(ByteSourceText)

    ' The 20-byte digest always gives 28 Base64 characters.
    Return Convert.ToBase64String(ByteHash)

  End Function

  ''' <summary>
  ''' Hash a string using HMACSHA256.
  ''' </summary>
  ''' <param name="PlainTextString">String to be hashed</param>
  ''' <param name="Salt">Key to use for the hash</param>
  ''' <returns>Base64 hash string</returns>
  Public Function EncryptStringHMACSHA256(PlainTextString As String, Salt As String) As String

    Dim ByteSourceText As Byte() = Encoding.UTF8.GetBytes(PlainTextString)
    Dim Sha256 As HMACSHA256 = New HMACSHA256(Encoding.UTF8.GetBytes(Salt))
    Dim ByteHash As Byte() = Sha256.ComputeHash(ByteSourceText)

    ' The 32-byte digest always gives 44 Base64 characters.
    Return Convert.ToBase64String(ByteHash)

  End Function

  ''' <summary>
  ''' Hash a string using HMACSHA384.
  ''' </summary>
  ''' <param name="PlainTextString">String to be hashed</param>
  ''' <param name="Salt">Key to use for the hash</param>
  ''' <returns>Base64 hash string</returns>
  Public Function EncryptStringHMACSHA384(PlainTextString As String, Salt As String) As String

    Dim ByteSourceText As Byte() = Encoding.UTF8.GetBytes(PlainTextString)
    Dim Sha384 As HMACSHA384 = New HMACSHA384(Encoding.UTF8.GetBytes(Salt))
    Dim ByteHash As Byte() = Sha384.ComputeHash(ByteSourceText)

    ' The 48-byte digest always gives 64 Base64 characters.
    Return Convert.ToBase64String(ByteHash)

  End Function

  ''' <summary>
  ''' Hash a string using HMACSHA512.
  ''' </summary>
  ''' <param name="PlainTextString">String to be hashed</param>
  ''' <param name="Salt">Key to use for the hash</param>
  ''' <returns>Base64 hash string</returns>
  Public Function EncryptStringHMACSHA512(PlainTextString As String, Salt As String) As String

    Dim ByteSourceText As Byte() = Encoding.UTF8.GetBytes(PlainTextString)
    Dim Sha512 As HMACSHA512 = New HMACSHA512(Encoding.UTF8.GetBytes(Salt))
    Dim ByteHash As Byte() = Sha512.ComputeHash(ByteSourceText)

    ' The 64-byte digest always gives 88 Base64 characters.
    Return Convert.ToBase64String(ByteHash)

  End Function

  ''' <summary>
  ''' Hash a string with a keyed hash.
  ''' </summary>
  ''' <param name="PlainTextString">String to be hashed</param>
  ''' <param name="Salt">Key to use for the hash</param>
  ''' <returns>Base64 hash string</returns>
  Public Function EncryptStringHMACRIPEMD160(PlainTextString As String, Salt As String) As String

    Dim ByteSourceText As Byte() = Encoding.UTF8.GetBytes(PlainTextString)
    Dim Ripemd160 As HMACRIPEMD160 = New HMACRIPEMD160(Encoding.UTF8.GetBytes(Salt))
    Dim ByteHash As Byte() = Ripemd160.ComputeHash(ByteSourceText)

    Return Convert.ToBase64String(ByteHash)

  End Function

  ''' <summary>
  ''' Hash a string using SHA1.
  ''' </summary>
  ''' <param name="PlainTextString">String to be hashed</param>
  ''' <returns>Base64 hash string</returns>
  Public Function EncryptStringSHA1(PlainTextString As String) As String

    Dim ByteSourceText As Byte() = Encoding.UTF8.GetBytes(PlainTextString)
    Dim Sha1 As SHA1 = New SHA1Managed()
    Dim ByteHash As Byte() = Sha1.ComputeHash(ByteSourceText)

    ' The 20-byte digest always gives 28 Base64 characters.
    Return Convert.ToBase64String(ByteHash)

  End Function

  ''' <summary>
  ''' Hash a string using SHA256.
  ''' </summary>
  ''' <param name="PlainTextString">String to be hashed</param>
  ''' <returns>Base64 hash string</returns>
  Public Function EncryptStringSHA256(PlainTextString As String) As String

    Dim ByteSourceText As Byte() = Encoding.UTF8.GetBytes(PlainTextString)
    Dim Sha256 As SHA256 = New SHA256Managed()
    Dim ByteHash As Byte() = Sha256.ComputeHash(ByteSourceText)

    ' The 32-byte digest always gives 44 Base64 characters.
    Return Convert.ToBase64String(ByteHash)

  End Function

  ''' <summary>
  ''' Hash a string using SHA384.
  ''' </summary>
  ''' <param name="PlainTextString">String to be hashed</param>
  ''' <returns>Base64 hash string</returns>
  Public Function EncryptStringSHA384(PlainTextString As String) As String

    Dim ByteSourceText As Byte() = Encoding.UTF8.GetBytes(PlainTextString)
    Dim Sha384 As SHA384 = New SHA384Managed()
    Dim ByteHash As Byte() = Sha384.ComputeHash(ByteSourceText)

    Return Convert.ToBase64String(ByteHash)

  End Function

  ''' <summary>
  ''' Hash a string using SHA512.
  ''' </summary>
  ''' <param name="PlainTextString">String to be hashed</param>
  ''' <returns>Base64 hash string</returns>
  Public Function EncryptStringSHA512(PlainTextString As String) As String

    Dim ByteSourceText As Byte() = Encoding.UTF8.GetBytes(PlainTextString)
    Dim Sha512 As SHA512 = New SHA512Managed()
    Dim ByteHash As Byte() = Sha512.ComputeHash(ByteSourceText)

    Return Convert.ToBase64String(ByteHash)

  End Function

End Module
