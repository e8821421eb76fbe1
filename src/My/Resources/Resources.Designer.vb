Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "18.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("MathMagicSchool.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property aggiungi() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("aggiungi", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property aiutolettura() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("aiutolettura", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property alcuni() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("alcuni", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property alto() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("alto", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ametista() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ametista", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ampolla_blu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ampolla_blu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ampolla_rossa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ampolla_rossa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ampolla_verde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ampolla_verde", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property aperta() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("aperta", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property aperta1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aperta1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property aperta2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aperta2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property aperta3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aperta3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property aperta4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aperta4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property applauso() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("applauso", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property basso() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("basso", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bgweave() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bgweave", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property btn_ordine() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("btn_ordine", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property btn_piumeno() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("btn_piumeno", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property btn_soprasotto() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("btn_soprasotto", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property btn_unonessuno() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("btn_unonessuno", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btnbacchetta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnbacchetta", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btncappello() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btncappello", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btndraghetto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btndraghetto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property btnmaghetto() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("btnmaghetto", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property btnmagicmarket() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("btnmagicmarket", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btnscopa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnscopa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property btnvia() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("btnvia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property busta2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("busta2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property cancella() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("cancella", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cappello_blu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cappello_blu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cappello_ko() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cappello_ko", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cappello_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cappello_ok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cappello_rosso() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cappello_rosso", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cappello_verde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cappello_verde", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cappelloblu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cappelloblu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cappellorosso() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cappellorosso", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cappelloverde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cappelloverde", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property che_bello() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("che_bello", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property chiusa() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("chiusa", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property chiusa1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chiusa1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property chiusa2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chiusa2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property chiusa3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chiusa3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property chiusa4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chiusa4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Byte[].
        '''</summary>
        Friend ReadOnly Property civetta() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("civetta", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property colomba_lettera() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("colomba_lettera", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property consegna_animale() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("consegna_animale", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Byte[].
        '''</summary>
        Friend ReadOnly Property consegna_bacchetta() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("consegna_bacchetta", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Byte[].
        '''</summary>
        Friend ReadOnly Property consegna_cappello() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("consegna_cappello", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Byte[].
        '''</summary>
        Friend ReadOnly Property consegna_draghetto() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("consegna_draghetto", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property consegna_prova_cappello() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("consegna_prova_cappello", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Byte[].
        '''</summary>
        Friend ReadOnly Property consegna_scopa() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("consegna_scopa", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property consegna_trascina() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("consegna_trascina", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property consegnabacchetta() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("consegnabacchetta", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property consegnabambino() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("consegnabambino", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property consegnacorda() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("consegnacorda", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property consegnacorona() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("consegnacorona", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property consegnalettera2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("consegnalettera2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property consegnalibro() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("consegnalibro", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property consegnaprova() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("consegnaprova", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property consegnascopa() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("consegnascopa", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property criterio_colore() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("criterio_colore", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property criterio_forma() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("criterio_forma", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property criterio_grandezza() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("criterio_grandezza", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property dai_animale() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("dai_animale", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property davanti() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("davanti", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property davanti1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("davanti1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property davanti2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("davanti2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property davanti3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("davanti3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property davanti4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("davanti4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property dentro() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("dentro", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dentrofuori0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dentrofuori0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dentrofuori1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dentrofuori1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dentrofuori2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dentrofuori2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dentrofuori3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dentrofuori3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dentrofuori4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dentrofuori4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dentrofuori5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dentrofuori5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dentrofuori6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dentrofuori6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dentrofuori7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dentrofuori7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dentrofuori8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dentrofuori8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dentrofuori9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dentrofuori9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property diamante() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("diamante", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property dietro() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("dietro", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dietro1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dietro1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dietro2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dietro2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dietro3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dietro3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dietro4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dietro4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property drago_arrabbiato() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("drago_arrabbiato", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dragobutton() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dragobutton", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property esci() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("esci", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fenice_felice() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fenice_felice", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property fuori() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("fuori", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property gatto_arrabbiato() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gatto_arrabbiato", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property gufo_felice() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gufo_felice", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icona_audio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icona_audio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icona_blu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icona_blu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Byte[].
        '''</summary>
        Friend ReadOnly Property icona_cappello() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("icona_cappello", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icona_cerchio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icona_cerchio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icona_grande() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icona_grande", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icona_piccolo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icona_piccolo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icona_quadrato() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icona_quadrato", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icona_rosso() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icona_rosso", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Byte[].
        '''</summary>
        Friend ReadOnly Property icona_scopa() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("icona_scopa", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icona_triangolo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icona_triangolo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icona_verde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icona_verde", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property invito2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("invito2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property ko1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("ko1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lampada_grande() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lampada_grande", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lampada_piccola() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lampada_piccola", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lavagna() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lavagna", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lavagna1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lavagna1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lavagna2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lavagna2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property maghetta() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("maghetta", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property maghetta_pronta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("maghetta_pronta", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property maghetto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("maghetto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property maghetto_pronto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("maghetto_pronto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property magic_farm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("magic_farm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Byte[].
        '''</summary>
        Friend ReadOnly Property Magic_wand_34574() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Magic-wand_34574", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property magicmarket() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("magicmarket", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property medaglione_cerchio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("medaglione_cerchio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property medaglione_quadrato() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("medaglione_quadrato", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property medaglione_triangolo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("medaglione_triangolo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property nessuno() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("nessuno", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property oggetto1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("oggetto1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property oggetto2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("oggetto2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property oggetto3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("oggetto3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property oggetto4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("oggetto4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property oggetto5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("oggetto5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property oggetto6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("oggetto6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property oggetto7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("oggetto7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property oggetto8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("oggetto8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property orologio_cerchio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("orologio_cerchio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property orologio_quadrato() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("orologio_quadrato", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property orologio_triangolo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("orologio_triangolo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pentola_blu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentola_blu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pentola_rossa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentola_rossa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pentola_verde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentola_verde", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pergamena() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pergamena", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pergamena2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pergamena2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pietra_ko() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pietra_ko", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pietra_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pietra_ok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property poche() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("poche", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property presto() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("presto", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property pronta() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("pronta", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property pronto() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("pronto", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property provasuperata1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("provasuperata1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property provasuperata2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("provasuperata2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property provasuperata3() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("provasuperata3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property provasuperata4() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("provasuperata4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property quante_pietre() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("quante_pietre", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property quanti_blu() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("quanti_blu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property quanti_rossi() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("quanti_rossi", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property quanti_verdi() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("quanti_verdi", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property recinto_meno_animali() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("recinto_meno_animali", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property recinto_piùanimali() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("recinto_piùanimali", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property reparto_bacchette() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("reparto_bacchette", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ritratto_cerchio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ritratto_cerchio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ritratto_quadrato() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ritratto_quadrato", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ritratto_triangolo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ritratto_triangolo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property rubino() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rubino", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property scaffale2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("scaffale2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Byte[].
        '''</summary>
        Friend ReadOnly Property school() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("school", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property scrigno_grande() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("scrigno_grande", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property scrigno_piccolo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("scrigno_piccolo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfera_grande() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfera_grande", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfera_piccola() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfera_piccola", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_equipotenza() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_equipotenza", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_lettera4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_lettera4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_market2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_market2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_negozio_animali2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_negozio_animali2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_negozio_bacchette2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_negozio_bacchette2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_negozio_cappelli2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_negozio_cappelli2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_negozio_scope2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_negozio_scope2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_prato() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_prato", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_school() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_school", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_topologia() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_topologia", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfumatoazzurro() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfumatoazzurro", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property smeraldo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smeraldo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property smile_bacchetta_ko() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smile_bacchetta_ko", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property smile_bacchetta_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smile_bacchetta_ok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property smile_scopa_ko() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smile_scopa_ko", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property smile_scopa_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smile_scopa_ok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property sopra() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sopra", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property sotto() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sotto", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property striscia_animali() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("striscia_animali", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property striscia_bacchette() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("striscia_bacchette", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property striscia_scope() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("striscia_scope", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property strisciacappelli() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("strisciacappelli", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property suono_ko() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("suono_ko", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property suono_ok() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("suono_ok", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property tante() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("tante", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property topazio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topazio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property tutti() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("tutti", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.IO.UnmanagedMemoryStream simile a (Stream).
        '''</summary>
        Friend ReadOnly Property una() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("una", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property zaffiro() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zaffiro", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
