Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Demo.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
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
        
        Friend ReadOnly Property Exit21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Exit21", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Info_3_unten_Rights_EN_Neu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Info_3_unten_Rights_EN_Neu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Info_GARNELIA_kleiner() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Info_GARNELIA_kleiner", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LAMP_BASE_36x34() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LAMP_BASE_36x34", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LAMP_BLUE_ON_36x34() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LAMP_BLUE_ON_36x34", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LAMP_EMPTY_36x34() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LAMP_EMPTY_36x34", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LAMP_GREEN_ON_36x34() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LAMP_GREEN_ON_36x34", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LAMP_RED_ON_36x34() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LAMP_RED_ON_36x34", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LAMP_WHITE_ON_36x34() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LAMP_WHITE_ON_36x34", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LAMP_YELLOW_ON_36x34() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LAMP_YELLOW_ON_36x34", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Garnelia_Logo_RGB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Garnelia_Logo_RGB", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GARNELIA_MAIL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GARNELIA_MAIL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GARNELIA_WEB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GARNELIA_WEB", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property garnelia_win_all() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("garnelia_win_all", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
