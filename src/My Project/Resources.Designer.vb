'Resources of the program (My.Resources): all images share one blank placeholder.
Namespace My.Resources
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("BusManger18.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property BS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hilfe_Home() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hilfe_Home"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hilfe_Vor() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hilfe_Vor"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hilfe_zurück() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hilfe_zurück"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property eMailDrucken1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("eMailDrucken1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property eMailSenden() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("eMailSenden"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuCM_Zoom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuCM_Zoom"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuCM_einfügen() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuCM_einfügen"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuCM_erstellen() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuCM_erstellen"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuCM_hinzu() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuCM_hinzu"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuCM_löschen() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuCM_löschen"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuCM_Öffnen() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuCM_Öffnen"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsAttListe() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsAttListe"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsAus() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsAus"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsBereinig() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsBereinig"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsErw0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsErw0"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsErw1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsErw1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsFix0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsFix0"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsFix1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsFix1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsHil() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsHil"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsInf() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsInf"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsListe() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsListe"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsMax0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsMax0"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsMax1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsMax1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsMin() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsMin"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsNeu() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsNeu"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsOK() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsOK"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsOnlBib() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsOnlBib"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnuTsTab() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsTab"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnu_Aktuell() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnu_Aktuell"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnu_Standard() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnu_Standard"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnu_Tooltipl() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnu_Tooltipl"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnu_Verschieben() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnu_Verschieben"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
