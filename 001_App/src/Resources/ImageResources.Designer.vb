Imports App
Namespace Global.Resources
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
Friend Module ImageResources
    
    Private resourceMan As Global.System.Resources.ResourceManager
    
    Private resourceCulture As Global.System.Globalization.CultureInfo
    
    '<summary>
    '  Retorna a instância de ResourceManager usada por essa classe.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend ReadOnly Property Manager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("deluxe_Bukken.Resources", GetType(ImageResources).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '<summary>
    '  Substitui a propriedade CurrentUICulture do thread atual para todas as
    '  pesquisas de recursos que usam essa classe de recurso de tipo forte.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            resourceCulture = value
        End Set
    End Property
    
    Friend ReadOnly Property BackCompany() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Back_company", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property BackLicense() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Back_license", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property BackNew() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Back_new", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property BackSupport() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Back_support", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property BackTop() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Back_top", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property ButtonCompany() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("button_company", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property ButtonEnd() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("button_end", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property ButtonLicense() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("button_lisence", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property ButtonNew() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("button_new", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property ButtonOpen() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("button_open", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property ButtonSupport() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("button_support", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property Chintaijigyo() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Chintaijigyo", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property ChintaijigyoTwo() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Chintaijigyo_2", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property ChintaijigyoThree() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Chintaijigyo_3", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property ChintaijigyoFour() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Chintaijigyo_4", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property ChintaijigyoFree() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Chintaijigyo_Free", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property Chintaikyoju() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Chintaikyoju", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property ChintaikyojuTwo() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Chintaikyoju_2", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property ChintaikyojuThree() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Chintaikyoju_3", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property ChintaikyojuFour() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Chintaikyoju_4", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property ChintaikyojuFree() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Chintaikyoju_Free", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property EntryImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Entry", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property ExitImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("ExitImage", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property LicenceImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("licenceImage", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property LineImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("lineImage", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property LogoImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("logoImage", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property MailImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("mail", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property NewEntryImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("NewEntry", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property NewEntrySample() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("NewEntry_sample", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property NewImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("newImage", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property OfficeImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("officeImage", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property OnlineImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("online", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property OpenImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("openImage", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property PdfImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("pdf", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property SampleChintaijigyoThree() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Sample_Chintaijigyo_3", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property SampleChintaikyojuFour() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Sample_Chintaikyoju_4", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property SampleUriKodate() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Sample_UriKodate", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property SampleUriMansion() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Sample_UriMansion", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property SampleUritochi() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Sample_Uritochi", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property Splash() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Splash", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property SplashOne() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Splash1", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property SupportImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("supportImage", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property TelImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("tel", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property UrijigyoAll() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Urijigyo_All", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property UrijigyoAllFree() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Urijigyo_All_Free", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property UrijigyoPart() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Urijigyo_Part", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property UrijigyoPartFree() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Urijigyo_Part_Free", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property UriKodate() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("UriKodate", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property UriKodateFree() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Urikodate_Free", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property UriMansion() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("UriMansion", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property UriMansionFree() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("UriMansion_Free", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property Uritochi() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Uritochi", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
    
    Friend ReadOnly Property UritochiFree() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("Uritochi_Free", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
End Module
End Namespace
