' Stand-in for the ERP maker's shared libraries (ObredexCommon.Obredex.Enums): the numbered
' states, modules and code kinds the forms store and compare.
Imports System.ComponentModel

Namespace ObredexCommon.Obredex.Enums

    ''' <summary>The state of a service visit. The forms call one state by several names.</summary>
    Public Enum ServiceStates
        <Description("Yeni Kayıt")> YeniKayıt = 0
        Olusturuldu = 0
        Bekleniyor = 0
        <Description("Planlamaya Alındı")> PlanlamayaAlindi = 1
        Talep = 1
        Teklif = 1
        TamamlanacakKargoda = 1
        IslemeAlindı = 1
        <Description("Başlandı")> Baslandi = 2
        Servis = 2
        Siparis = 2
        TamamlanacakServiste = 2
        ParçaBekleniyor = 2
        <Description("Mail Gönderildi")> MailGonderildi = 3
        Yaniginda = 3
        KabulVeTeslimat = 3
        ServistenCikti = 3
        RaporBekleniyor = 3
        <Description("Tamamlandı")> Tamamlandi = 4
        Tamamlandı = 4
        Kapali = 4
        ServiseGeri = 4
        <Description("Arızalı")> Arizali = 5
        Iptal = 5
        Vazgeçildi = 5
        HatliSonlandirim = 5
        ServisSonlandı = 5
    End Enum

    ''' <summary>The state of a service case (TSERVIS.SERDURUM).</summary>
    Public Enum ServisDurumu
        <Description("Bildirim Aşaması")> BildirimAsamasi = 0
    End Enum

    ''' <summary>The activity states of a service visit, with their captions.</summary>
    Public Enum ServisAktivite
        <Description("Servis Talebi Açıldı")> SerTalepAcildi = 0
        <Description("Planlamaya Alındı")> PlanlamayaAlindi = 1
        <Description("Başlandı")> Baslandi = 2
        <Description("Mail Gönderildi")> MailGonderildi = 3
        <Description("Tamamlandı")> Tamamlandi = 4
        <Description("Arızalı")> Arizali = 5
    End Enum

    ''' <summary>The ERP's modules; the service list and the service form label the same fields.</summary>
    Public Enum Moduller
        CariKart = 1
        Obredex_Cari = 2
        karsilamaFormu = 3
        Servis = 40
        TeknikServis = 40
        Servis_Aktivite = 41
        ServisArizaAna = 42
    End Enum

    Namespace Design
        ''' <summary>The modules that have print designs.</summary>
        Public Enum Moduller
            Servis = 40
            Servis_İrsaliye_724 = 41
        End Enum
    End Namespace

    Namespace Eta
        ''' <summary>What a part line's code is; a blank kind is taken as 1.</summary>
        Public Enum KodTipi
            <Description("Stok")> Stok = 1
            AktivasyonTek = 1
            <Description("Hizmet")> Hizmet = 2
            <Description("Parça Tamir")> ParcaTamir = 3
        End Enum

        Public NotInheritable Class OzKodKonu
            ''' <summary>The special-code slots of the service module.</summary>
            Public Enum Servis
                Ozkod1 = 1
                Ozkod2 = 2
                Ozkod3 = 3
                Ozkod4 = 4
                Ozkod5 = 5
                ArizaOzKod1 = 11
                ArizaOzKod2 = 12
                ArizaOzKod3 = 13
            End Enum
        End Class
    End Namespace

End Namespace
