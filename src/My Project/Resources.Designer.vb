Option Strict On
Option Explicit On

Namespace My.Resources

    'The program's images. Every one is a blank placeholder (Resources/bos.png); the art is not part of the sources.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("BeldaZa.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function Resim(ByVal name As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(name), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property Excel() As Global.System.Drawing.Bitmap
            Get
                Return Resim("Excel")
            End Get
        End Property

        Friend ReadOnly Property Mobile() As Global.System.Drawing.Bitmap
            Get
                Return Resim("Mobile")
            End Get
        End Property

        Friend ReadOnly Property Preview() As Global.System.Drawing.Bitmap
            Get
                Return Resim("Preview")
            End Get
        End Property

        Friend ReadOnly Property anahtar() As Global.System.Drawing.Bitmap
            Get
                Return Resim("anahtar")
            End Get
        End Property

        Friend ReadOnly Property ara_fon() As Global.System.Drawing.Bitmap
            Get
                Return Resim("ara_fon")
            End Get
        End Property

        Friend ReadOnly Property bul() As Global.System.Drawing.Bitmap
            Get
                Return Resim("bul")
            End Get
        End Property

        Friend ReadOnly Property delete() As Global.System.Drawing.Bitmap
            Get
                Return Resim("delete")
            End Get
        End Property

        Friend ReadOnly Property devamsizlik() As Global.System.Drawing.Bitmap
            Get
                Return Resim("devamsizlik")
            End Get
        End Property

        Friend ReadOnly Property download() As Global.System.Drawing.Bitmap
            Get
                Return Resim("download")
            End Get
        End Property

        Friend ReadOnly Property dp() As Global.System.Drawing.Bitmap
            Get
                Return Resim("dp")
            End Get
        End Property

        Friend ReadOnly Property edit() As Global.System.Drawing.Bitmap
            Get
                Return Resim("edit")
            End Get
        End Property

        Friend ReadOnly Property edit2() As Global.System.Drawing.Bitmap
            Get
                Return Resim("edit2")
            End Get
        End Property

        Friend ReadOnly Property ekle() As Global.System.Drawing.Bitmap
            Get
                Return Resim("ekle")
            End Get
        End Property

        Friend ReadOnly Property eokullogo3() As Global.System.Drawing.Bitmap
            Get
                Return Resim("eokullogo3")
            End Get
        End Property

        Friend ReadOnly Property eski() As Global.System.Drawing.Bitmap
            Get
                Return Resim("eski")
            End Get
        End Property

        Friend ReadOnly Property gerigetir() As Global.System.Drawing.Bitmap
            Get
                Return Resim("gerigetir")
            End Get
        End Property

        Friend ReadOnly Property gonder() As Global.System.Drawing.Bitmap
            Get
                Return Resim("gonder")
            End Get
        End Property

        Friend ReadOnly Property guvenlikkodu() As Global.System.Drawing.Bitmap
            Get
                Return Resim("guvenlikkodu")
            End Get
        End Property

        Friend ReadOnly Property kaydet() As Global.System.Drawing.Bitmap
            Get
                Return Resim("kaydet")
            End Get
        End Property

        Friend ReadOnly Property kisi() As Global.System.Drawing.Bitmap
            Get
                Return Resim("kisi")
            End Get
        End Property

        Friend ReadOnly Property kontor() As Global.System.Drawing.Bitmap
            Get
                Return Resim("kontor")
            End Get
        End Property

        Friend ReadOnly Property kontrol() As Global.System.Drawing.Bitmap
            Get
                Return Resim("kontrol")
            End Get
        End Property

        Friend ReadOnly Property kullanici() As Global.System.Drawing.Bitmap
            Get
                Return Resim("kullanici")
            End Get
        End Property

        Friend ReadOnly Property manual() As Global.System.Drawing.Bitmap
            Get
                Return Resim("manual")
            End Get
        End Property

        Friend ReadOnly Property ogrenci() As Global.System.Drawing.Bitmap
            Get
                Return Resim("ogrenci")
            End Get
        End Property

        Friend ReadOnly Property ogretmen() As Global.System.Drawing.Bitmap
            Get
                Return Resim("ogretmen")
            End Get
        End Property

        Friend ReadOnly Property oksag() As Global.System.Drawing.Bitmap
            Get
                Return Resim("oksag")
            End Get
        End Property

        Friend ReadOnly Property ototmatik_aktif() As Global.System.Drawing.Bitmap
            Get
                Return Resim("ototmatik_aktif")
            End Get
        End Property

        Friend ReadOnly Property ototmatik_pasif() As Global.System.Drawing.Bitmap
            Get
                Return Resim("ototmatik_pasif")
            End Get
        End Property

        Friend ReadOnly Property rapor() As Global.System.Drawing.Bitmap
            Get
                Return Resim("rapor")
            End Get
        End Property

        Friend ReadOnly Property rehber() As Global.System.Drawing.Bitmap
            Get
                Return Resim("rehber")
            End Get
        End Property

        Friend ReadOnly Property sechicbiri() As Global.System.Drawing.Bitmap
            Get
                Return Resim("sechicbiri")
            End Get
        End Property

        Friend ReadOnly Property sectumu() As Global.System.Drawing.Bitmap
            Get
                Return Resim("sectumu")
            End Get
        End Property

        Friend ReadOnly Property sil() As Global.System.Drawing.Bitmap
            Get
                Return Resim("sil")
            End Get
        End Property

        Friend ReadOnly Property sms_fon_ana() As Global.System.Drawing.Bitmap
            Get
                Return Resim("sms_fon_ana")
            End Get
        End Property

        Friend ReadOnly Property sorgu() As Global.System.Drawing.Bitmap
            Get
                Return Resim("sorgu")
            End Get
        End Property

        Friend ReadOnly Property soru() As Global.System.Drawing.Bitmap
            Get
                Return Resim("soru")
            End Get
        End Property

        Friend ReadOnly Property veli() As Global.System.Drawing.Bitmap
            Get
                Return Resim("veli")
            End Get
        End Property

        Friend ReadOnly Property yenile24() As Global.System.Drawing.Bitmap
            Get
                Return Resim("yenile24")
            End Get
        End Property
    End Module
End Namespace
