Option Strict On
Option Explicit On

Namespace App
    
    '''<summary>
    '''  Classe di risorse fortemente tipizzata per la ricerca di stringhe localizzate e così via.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Public Module ImageResources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Restituisce l'istanza di ResourceManager nella cache utilizzata da questa classe.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public ReadOnly Property Manager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ValriLio.Resources", GetType(ImageResources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Esegue l'override della proprietà CurrentUICulture del thread corrente per tutte le
        '''  ricerche di risorse eseguite utilizzando questa classe di risorse fortemente tipizzata.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12753(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12754(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12755(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12756(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12757(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12758(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12759(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12760(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap09() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12761(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12762(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12763(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12764(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12765(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12766(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12767(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedString3042(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap17() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12768(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12769(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap19() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12770(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12771(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12772(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap22() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12773(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap23() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12774(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12775(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LoadBitmap25() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Manager.GetObject(Global.Localization.StringTable.GetCachedText12776(), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
