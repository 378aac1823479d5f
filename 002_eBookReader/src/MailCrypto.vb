' Declares fields for symmetric encryption: an algorithm, a UTF-8 encoder, a key and an IV.
Imports System.Security.Cryptography
Imports System.Text

Friend Class MailCrypto
    Private _algorithm As SymmetricAlgorithm
    Private _encoding As UTF8Encoding
    Private _key As Byte()
    Private _iv As Byte()
End Class
