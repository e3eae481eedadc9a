'''<summary>
'''Random passwords for users (usuarios.aspx, BTNGenerar).
'''</summary>
Public Class RandomPassword

    Private Const Caracteres As String = "abcdefghijkmnopqrstuvwxyzABCDEFGHJKLMNPQRSTUVWXYZ23456789"

    '''<summary>
    '''Returns a random password whose length lies between minLength and maxLength, both included.
    '''</summary>
    Public Shared Function Generate(ByVal minLength As Integer, ByVal maxLength As Integer) As String
        Dim bytes(maxLength) As Byte
        Using rng As New Global.System.Security.Cryptography.RNGCryptoServiceProvider()
            rng.GetBytes(bytes)
        End Using
        Dim length As Integer = minLength + bytes(0) Mod (maxLength - minLength + 1)
        Dim clave As New StringBuilder(length)
        For i As Integer = 1 To length
            clave.Append(Caracteres(bytes(i) Mod Caracteres.Length))
        Next
        Return clave.ToString()
    End Function
End Class
