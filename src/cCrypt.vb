Imports System.Text
Imports System.IO
Imports System.Security
Imports System.Security.Cryptography

''' <summary>
''' Holds the output of the last Encrypt or Decrypt call in a field. Callers call a method, then
''' read the matching property. Each call replaces the previous result.
''' </summary>
Public Class cCrypt
    ''' <summary>
    ''' Base64 ciphertext from the last Encrypt call. It stays Nothing until Encrypt finishes.
    ''' </summary>
    Private EncryptedString_ As String
    ''' <summary>
    ''' Plaintext from the last Decrypt call, or the fixed failure message. It stays Nothing until
    ''' Decrypt runs.
    ''' </summary>
    Private DecryptedString_ As String

    ''' <summary>
    ''' AESKeySize is in bits. AES accepts only 128, 192 or 256. Any other value makes the KeySize
    ''' assignment throw before anything is written.
    ''' </summary>
    Public Sub Encrypt(ByVal AESKeySize As Integer, ByVal DecryptedString As String, ByVal Password As String)
        ' The salt is a fixed UTF-8 literal. It must stay byte-for-byte identical to the one in
        ' Decrypt, or the same password derives a different key.
        Dim Salt As Byte() = Encoding.UTF8.GetBytes("³lD$Q7.A!h4hw$4H]z³Y!Uidµ=§yµ9Q9waF,jPiZü0.zm*yLüg€$@Ef@1µKy67²gYLg€R7#ZR€rZkI4#by_GCE}LI!U{:Yölrln8U\Y[2lg1jHk'P-zhU]MZä5³61b7_X2uNhq8[z10G9153Dexdt6m}0!c@Q#gzbZ6olNdic§*°.wö0cqryCmgX4Aµqz\fQd$aqW!1tW}ä€k#uK7³\³€öKK!l#Bzüj€0ZdUu_;.sO+@pQ7_Y{',L*z=lhMpGOE#BU.thw-gN~z7€30GrßU9tV³Wq6-\MZ6@HL'zc\=$'nzQµCQ8y³7'cXx$LWhpHAhVüjX[7üYäy;zzl4XewO:€{7_LxZAIlß?VIDcµ[6]§#sßK@eGkQTGCNiy;g=9OYöUyo=}sOo}jzA[1U5i:G\äI²ssBAy]J*@lDzYOn[R#1R§#[D=ßFFdj8?Yü:DNIxuZßtun-*}sä].änlms=Z²jSmTO+PüuKetK4NEIl:zü\yDGß1{kz4s;M?üpOgQJV²XTPXfiPIs5z2]=Xqz5t4$.Ywg8ujG;IüjmZg}cD.PYEuR9\7K6²lw[Zy!qhg.a'K[üQX29K-7#h;{LwBnOyb;{k7{duU?c9zYpzS$€BG+ü'8r6üvI-€o@U³I?§\5zZczylrOch@}DöuSaLT\c4Gg-_HY6ß=2HHOH²µC5³]C6084[_Xö69UAz4kLT5M€5Tz1~oE!V#*;4W06N+nZ²p-:E5Yüyµ€RZjbdkop2.5Kö;!6O4v9cJQ,€\i!Z§znyDYJU[;T.0g?äI³kY³2§-:[2Zi[,cCQ=v€Bs9€]*E8O!K3L\N~gWn]gYC!P7ü.qyZF€sk8x!0nSg~IRsx2l[j-r1pZRI3aDYJ-zqZV0K!döG9[5-oqQNsJeyy}z;_y³f1xy27L6ä0sqRhs,TA5Uuh7Yß]aw[WYöbvöts0_b@'n*süö:3!\#5MO'h$[]Ik§W€XzN[BHjg5LICpe{y5pCH$§uk#-DwitWU8}HUYUjßdX²äQZ4\\_=BhunyEqzpm#UZ:-NkJk4PidF?ou9@P³[V:YF!e²0^?wGz=RcHRuThxPI$?9?OpoN}L5€i5n5E97b³-:ZhQ$:d-DDGz3Urfrtß§HwBs_Tok?GYu2McbhQüWqöqeg]uzPVä_?@]57go30B;-+d8]=-e6Wüg²N*!bS}@ZTm]FWgmgHµ+tG[;NDw#m2:²xg3DJ²KdmzEöY=1§tc*V8#mdöNg@sßGu0aü7Z8}CfuyUµü8k90²,lgL,7vgYA66d;yXd;TDDaG³}hp..gAwR{ihWp€oH+'=fh?'{02Pß*µ2,_mQHk8}isyVx$cvSAVüh;?$ZX€Z@YMOü;c.2\fH³Mnn-,irrSiO$Czf+UXe-TJB_GJ}m.Y19-wFZH74@Gß?sUooug{DSf_Nzµ€n}ZYz!ihZ€U.KNfMz$5Uf~Ij²63F:~e+q'0cN#³tq6µAQY€zd~AH#sü52§@LegLZzW_dx€enü9[²eHY4öBv}1m§$a6o1F§0h=szö+H1Mv+zyfp:5F'H\'µDJWf³!Xx6;JMJ\R²XüR~²,Jwz§:PKF!Eqg?5NyTYPbs0@Y,Gmo\³mp7§SpfT8ZGpYLPJ+wod~S:.58xz²#S7§*-zOM²Z@RlUö7#pc@J0--DB-j7?}*d³+rN!DpKMFhc#Tx2gD³n::jRäZ4[Loä!uk²n}A2t$QL01I[+?qXAO=AXICV*pilAß8ö,IUs~#€T3TMorFv=µTK{5LZ?HN\.²*?Xe5jZkä!J,€\³aAm2OnHohR4e~SC$[vP#f€xVbSLjz4YHTTY'y#8$GFkfwä2p'QIb~ej+}fl-XC0Af,nljDHRs³µ5pi,k}kA+,p{I]mälHttok€ZH?O.V9_V;*s$yü7?VrEXEQQYT.§EQdGPMTzlWn.dPYuVkT[µ;5ßOct§Z³MZZ\zFTA?j]cg~0n{N!v=Iäz1g_8LfHmPöcYsTDe1t?YqCd²El0lsViv8qK:U=ZP.z=NvYä.TßW*§T²XbYlD{³!ZgR\\ßk§²f²C?\F0yZJ=[W70B}fIImXXHhz4-6U!zNZPMv*o]0cnZüSvqV$4{Z9²*2²e7")

        ' PBKDF2 with the library's default hash and iteration count. Decrypt relies on the same
        ' defaults.
        Dim key As Rfc2898DeriveBytes = New Rfc2898DeriveBytes(Password, Salt)
        Dim AES As AesManaged = New AesManaged()

        AES.KeySize = AESKeySize
        AES.BlockSize = 128
        ' Key and IV come from one derived byte stream. With 256 bits, the key takes the first 32
        ' bytes and the IV the next 16. Swapping these two lines here but not in Decrypt breaks
        ' decryption.
        AES.Key() = key.GetBytes(AES.KeySize \ 8)
        AES.IV() = key.GetBytes(AES.BlockSize \ 8)

        Dim Ms As MemoryStream = New MemoryStream()
        ' The encryptor uses AesManaged's defaults, CBC with PKCS7 padding. Ciphertext length is
        ' therefore always a whole number of 16-byte blocks.
        Dim Cs As CryptoStream = New CryptoStream(Ms, AES.CreateEncryptor(), CryptoStreamMode.Write)

        Dim Buf As Byte() = Encoding.UTF8.GetBytes(DecryptedString)

        Cs.Write(Buf, 0, Buf.Length)
        ' Writes the padded final block. Five input bytes become one 16-byte block, which is 24
        ' Base64 characters. An empty string still yields one block.
        Cs.FlushFinalBlock()
        Cs.Close()

        ' The stream is closed already, but its buffer can still be read with ToArray.
        EncryptedString_ = Convert.ToBase64String(Ms.ToArray())
        Ms.Close()
        AES.Clear()
    End Sub

    ''' <summary>
    ''' Inverse of Encrypt. It needs the same key size and password.
    ''' </summary>
    Public Sub Decrypt(ByVal AESKeySize As Integer, ByVal EncryptedString As String, ByVal Password As String)
        Dim Salt As Byte() = Encoding.UTF8.GetBytes("³lD$Q7.A!h4hw$4H]z³Y!Uidµ=§yµ9Q9waF,jPiZü0.zm*yLüg€$@Ef@1µKy67²gYLg€R7#ZR€rZkI4#by_GCE}LI!U{:Yölrln8U\Y[2lg1jHk'P-zhU]MZä5³61b7_X2uNhq8[z10G9153Dexdt6m}0!c@Q#gzbZ6olNdic§*°.wö0cqryCmgX4Aµqz\fQd$aqW!1tW}ä€k#uK7³\³€öKK!l#Bzüj€0ZdUu_;.sO+@pQ7_Y{',L*z=lhMpGOE#BU.thw-gN~z7€30GrßU9tV³Wq6-\MZ6@HL'zc\=$'nzQµCQ8y³7'cXx$LWhpHAhVüjX[7üYäy;zzl4XewO:€{7_LxZAIlß?VIDcµ[6]§#sßK@eGkQTGCNiy;g=9OYöUyo=}sOo}jzA[1U5i:G\äI²ssBAy]J*@lDzYOn[R#1R§#[D=ßFFdj8?Yü:DNIxuZßtun-*}sä].änlms=Z²jSmTO+PüuKetK4NEIl:zü\yDGß1{kz4s;M?üpOgQJV²XTPXfiPIs5z2]=Xqz5t4$.Ywg8ujG;IüjmZg}cD.PYEuR9\7K6²lw[Zy!qhg.a'K[üQX29K-7#h;{LwBnOyb;{k7{duU?c9zYpzS$€BG+ü'8r6üvI-€o@U³I?§\5zZczylrOch@}DöuSaLT\c4Gg-_HY6ß=2HHOH²µC5³]C6084[_Xö69UAz4kLT5M€5Tz1~oE!V#*;4W06N+nZ²p-:E5Yüyµ€RZjbdkop2.5Kö;!6O4v9cJQ,€\i!Z§znyDYJU[;T.0g?äI³kY³2§-:[2Zi[,cCQ=v€Bs9€]*E8O!K3L\N~gWn]gYC!P7ü.qyZF€sk8x!0nSg~IRsx2l[j-r1pZRI3aDYJ-zqZV0K!döG9[5-oqQNsJeyy}z;_y³f1xy27L6ä0sqRhs,TA5Uuh7Yß]aw[WYöbvöts0_b@'n*süö:3!\#5MO'h$[]Ik§W€XzN[BHjg5LICpe{y5pCH$§uk#-DwitWU8}HUYUjßdX²äQZ4\\_=BhunyEqzpm#UZ:-NkJk4PidF?ou9@P³[V:YF!e²0^?wGz=RcHRuThxPI$?9?OpoN}L5€i5n5E97b³-:ZhQ$:d-DDGz3Urfrtß§HwBs_Tok?GYu2McbhQüWqöqeg]uzPVä_?@]57go30B;-+d8]=-e6Wüg²N*!bS}@ZTm]FWgmgHµ+tG[;NDw#m2:²xg3DJ²KdmzEöY=1§tc*V8#mdöNg@sßGu0aü7Z8}CfuyUµü8k90²,lgL,7vgYA66d;yXd;TDDaG³}hp..gAwR{ihWp€oH+'=fh?'{02Pß*µ2,_mQHk8}isyVx$cvSAVüh;?$ZX€Z@YMOü;c.2\fH³Mnn-,irrSiO$Czf+UXe-TJB_GJ}m.Y19-wFZH74@Gß?sUooug{DSf_Nzµ€n}ZYz!ihZ€U.KNfMz$5Uf~Ij²63F:~e+q'0cN#³tq6µAQY€zd~AH#sü52§@LegLZzW_dx€enü9[²eHY4öBv}1m§$a6o1F§0h=szö+H1Mv+zyfp:5F'H\'µDJWf³!Xx6;JMJ\R²XüR~²,Jwz§:PKF!Eqg?5NyTYPbs0@Y,Gmo\³mp7§SpfT8ZGpYLPJ+wod~S:.58xz²#S7§*-zOM²Z@RlUö7#pc@J0--DB-j7?}*d³+rN!DpKMFhc#Tx2gD³n::jRäZ4[Loä!uk²n}A2t$QL01I[+?qXAO=AXICV*pilAß8ö,IUs~#€T3TMorFv=µTK{5LZ?HN\.²*?Xe5jZkä!J,€\³aAm2OnHohR4e~SC$[vP#f€xVbSLjz4YHTTY'y#8$GFkfwä2p'QIb~ej+}fl-XC0Af,nljDHRs³µ5pi,k}kA+,p{I]mälHttok€ZH?O.V9_V;*s$yü7?VrEXEQQYT.§EQdGPMTzlWn.dPYuVkT[µ;5ßOct§Z³MZZ\zFTA?j]cg~0n{N!v=Iäz1g_8LfHmPöcYsTDe1t?YqCd²El0lsViv8qK:U=ZP.z=NvYä.TßW*§T²XbYlD{³!ZgR\\ßk§²f²C?\F0yZJ=[W70B}fIImXXHhz4-6U!zNZPMv*o]0cnZüSvqV$4{Z9²*2²e7")

        Dim key As Rfc2898DeriveBytes = New Rfc2898DeriveBytes(Password, Salt)
        Dim AES As AesManaged = New AesManaged()

        AES.KeySize = AESKeySize
        AES.BlockSize = 128
        AES.Key() = key.GetBytes(AES.KeySize \ 8)
        AES.IV() = key.GetBytes(AES.BlockSize \ 8)

        Dim Ms As MemoryStream = New MemoryStream()
        ' Decryption also runs in write mode, pushing ciphertext bytes through into Ms.
        Dim Cs As CryptoStream = New CryptoStream(Ms, AES.CreateDecryptor(), CryptoStreamMode.Write)

        ' The try starts after key setup, so a bad AESKeySize still throws to the caller.
        Try
            Dim Buf As Byte() = Convert.FromBase64String(EncryptedString)
            Cs.Write(Buf, 0, Buf.Length)
            ' With a wrong password, the padding check here usually throws, which sends control to
            ' the Catch.
            Cs.FlushFinalBlock()
            Cs.Close()

            DecryptedString_ = Encoding.UTF8.GetString(Ms.ToArray())
            Ms.Close()
            AES.Clear()
        Catch ex As Exception
            ' Malformed Base64 and a wrong password give the same message. The caller cannot tell
            ' that message apart from a plaintext with the same text. On this path the streams and
            ' AES are not closed or cleared.
            DecryptedString_ = "Invalid Password!"
        End Try
    End Sub

    ''' <summary>
    ''' Read after Encrypt.
    ''' </summary>
    Public ReadOnly Property EncryptedString As String
        Get
            Return EncryptedString_
        End Get
    End Property

    ''' <summary>
    ''' Read after Decrypt.
    ''' </summary>
    Public ReadOnly Property DecryptedString As String
        Get
            Return DecryptedString_
        End Get
    End Property
End Class
