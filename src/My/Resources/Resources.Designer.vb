Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("CybeRix.Resources", GetType(Resources).Assembly)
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
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _10C() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10C", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _10D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _10H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _10S() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10S", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _11C() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_11C", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _11D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_11D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _11H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_11H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _11S() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_11S", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _12C() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_12C", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _12D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_12D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _12H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_12H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _12S() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_12S", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _13C() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_13C", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _13D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_13D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _13H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_13H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _13S() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_13S", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1C() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1C", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1S() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1S", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2C() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2C", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2S() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2S", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _3C() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_3C", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _3D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_3D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _3H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_3H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _3S() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_3S", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _4C() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_4C", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _4D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_4D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _4H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_4H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _4S() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_4S", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _5C() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5C", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _5D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _5H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _5S() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5S", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _6C() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6C", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _6D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _6H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _6S() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6S", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _7C() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7C", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _7D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _7H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _7S() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7S", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _8C() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8C", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _8D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _8H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _8S() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8S", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _9C() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9C", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _9D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _9H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _9S() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9S", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("A", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property B() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Background() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Background", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Background_PC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Background_PC", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BigSmile() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BigSmile", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BlackBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlackBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BlueBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlueBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BlueGameBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlueGameBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BlueGameBoxHighLited() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlueGameBoxHighLited", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BrownGameBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BrownGameBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BrownGameBoxHighlited() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BrownGameBoxHighlited", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property C() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("C", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Cards1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cards1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Cards2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cards2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Cards3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cards3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CyanBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CyanBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CyanGameBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CyanGameBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CyanGameBoxHighlited() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CyanGameBoxHighlited", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property E() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("E", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EmptyO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EmptyO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EmptyX() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EmptyX", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GameSuiteLogo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GameSuiteLogo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GoldBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GoldBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GreenBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GreenGameBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenGameBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GreenGameBoxHighLited() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenGameBoxHighLited", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property Heart() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Heart", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("L", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MagentaBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MagentaBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MagentaGameBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MagentaGameBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MagentaGameBoxHighlited() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MagentaGameBoxHighlited", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OrangeGameBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OrangeGameBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OrangeGameBoxHighlited() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OrangeGameBoxHighlited", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Peaks() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Peaks", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property Phydeaux() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Phydeaux", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PhydeauxBack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PhydeauxBack", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PhydeauxEmpty() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PhydeauxEmpty", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PhydeauxEyesDown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PhydeauxEyesDown", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PhydeauxEyesLeft() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PhydeauxEyesLeft", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PhydeauxEyesRight() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PhydeauxEyesRight", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PhydeauxFrown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PhydeauxFrown", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PhydeauxSneaky() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PhydeauxSneaky", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PhydeauxTransparentBackRectangle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PhydeauxTransparentBackRectangle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PhydeauxWithCards() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PhydeauxWithCards", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PhydeauxWithCardsBlink() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PhydeauxWithCardsBlink", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PhydeauxWithOutCards() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PhydeauxWithOutCards", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PhydeauxWithOutCardsBlink() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PhydeauxWithOutCardsBlink", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PlumBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PlumBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PukeGreenGameBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PukeGreenGameBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PukeGreenGameBoxHighlited() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PukeGreenGameBoxHighlited", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property R() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("R", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RedBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RedBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RedCube() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RedCube", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RedGameBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RedGameBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RedGameBoxHighLited() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RedGameBoxHighLited", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RoundedRectangleTrans() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RoundedRectangleTrans", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("S", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SadSmiley() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SadSmiley", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SalmonBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SalmonBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property smallR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smallR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SmileTransparent() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SmileTransparent", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Smiley() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Smiley", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property str8CardRunCardValue() As String
            Get
                Return ResourceManager.GetString("str8CardRunCardValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strAboutDescription1() As String
            Get
                Return ResourceManager.GetString("strAboutDescription1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strAboutDescription2() As String
            Get
                Return ResourceManager.GetString("strAboutDescription2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strAboutDescription3() As String
            Get
                Return ResourceManager.GetString("strAboutDescription3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strAbsolutleyNoPointsEarned() As String
            Get
                Return ResourceManager.GetString("strAbsolutleyNoPointsEarned", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strAddAColorEvery() As String
            Get
                Return ResourceManager.GetString("strAddAColorEvery", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strAddAColumnEvery() As String
            Get
                Return ResourceManager.GetString("strAddAColumnEvery", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strAdditionalComments() As String
            Get
                Return ResourceManager.GetString("strAdditionalComments", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strAdditionalMessage() As String
            Get
                Return ResourceManager.GetString("strAdditionalMessage", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strAllFeatureOfGameAreEnabled() As String
            Get
                Return ResourceManager.GetString("strAllFeatureOfGameAreEnabled", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strAllFeaturesAreEnabledThankYouForRegistering() As String
            Get
                Return ResourceManager.GetString("strAllFeaturesAreEnabledThankYouForRegistering", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strAllLettersWorth() As String
            Get
                Return ResourceManager.GetString("strAllLettersWorth", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strAndWillAllowYouUnlimitedUse() As String
            Get
                Return ResourceManager.GetString("strAndWillAllowYouUnlimitedUse", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strAuoJumbleCHK() As String
            Get
                Return ResourceManager.GetString("strAuoJumbleCHK", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strAutoJumbleTaken() As String
            Get
                Return ResourceManager.GetString("strAutoJumbleTaken", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strBetterHurry() As String
            Get
                Return ResourceManager.GetString("strBetterHurry", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strBonusValue() As String
            Get
                Return ResourceManager.GetString("strBonusValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strBoxBehavior() As String
            Get
                Return ResourceManager.GetString("strBoxBehavior", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strBroughtToYouBy() As String
            Get
                Return ResourceManager.GetString("strBroughtToYouBy", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strBusted() As String
            Get
                Return ResourceManager.GetString("strBusted", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strCancelCMD() As String
            Get
                Return ResourceManager.GetString("strCancelCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strCardBonus() As String
            Get
                Return ResourceManager.GetString("strCardBonus", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strCardRun() As String
            Get
                Return ResourceManager.GetString("strCardRun", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strCards() As String
            Get
                Return ResourceManager.GetString("strCards", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strCardsUsed() As String
            Get
                Return ResourceManager.GetString("strCardsUsed", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strCardsUsedBonus() As String
            Get
                Return ResourceManager.GetString("strCardsUsedBonus", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strCardTotal() As String
            Get
                Return ResourceManager.GetString("strCardTotal", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strCardValue() As String
            Get
                Return ResourceManager.GetString("strCardValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strClearCMD() As String
            Get
                Return ResourceManager.GetString("strClearCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strClearedBoardBonus() As String
            Get
                Return ResourceManager.GetString("strClearedBoardBonus", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strClearedUpperFieldBonus() As String
            Get
                Return ResourceManager.GetString("strClearedUpperFieldBonus", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strClickOnExposedCards() As String
            Get
                Return ResourceManager.GetString("strClickOnExposedCards", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strClickTheButtonBelowToPurchase() As String
            Get
                Return ResourceManager.GetString("strClickTheButtonBelowToPurchase", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strCloseCMD() As String
            Get
                Return ResourceManager.GetString("strCloseCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strCompletionBonus() As String
            Get
                Return ResourceManager.GetString("strCompletionBonus", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strConsonantsAndNoVowels() As String
            Get
                Return ResourceManager.GetString("strConsonantsAndNoVowels", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strConsonantsAndOneVowel() As String
            Get
                Return ResourceManager.GetString("strConsonantsAndOneVowel", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strCoolDudeCMD() As String
            Get
                Return ResourceManager.GetString("strCoolDudeCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strCopyRight() As String
            Get
                Return ResourceManager.GetString("strCopyRight", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strCountry() As String
            Get
                Return ResourceManager.GetString("strCountry", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strCurrentRun() As String
            Get
                Return ResourceManager.GetString("strCurrentRun", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strCurrentScore() As String
            Get
                Return ResourceManager.GetString("strCurrentScore", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strDeckCompletionBonus() As String
            Get
                Return ResourceManager.GetString("strDeckCompletionBonus", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strDefault() As String
            Get
                Return ResourceManager.GetString("strDefault", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strDefaultCMD() As String
            Get
                Return ResourceManager.GetString("strDefaultCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strDontShowInFuture() As String
            Get
                Return ResourceManager.GetString("strDontShowInFuture", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strDropBoxesAndSlideRAD() As String
            Get
                Return ResourceManager.GetString("strDropBoxesAndSlideRAD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strDropBoxesRAD() As String
            Get
                Return ResourceManager.GetString("strDropBoxesRAD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strEach() As String
            Get
                Return ResourceManager.GetString("strEach", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strElevens() As String
            Get
                Return ResourceManager.GetString("strElevens", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strElevensBonus() As String
            Get
                Return ResourceManager.GetString("strElevensBonus", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strEndGameCMD() As String
            Get
                Return ResourceManager.GetString("strEndGameCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strEnterYourNameBelow() As String
            Get
                Return ResourceManager.GetString("strEnterYourNameBelow", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strEnterYourPlayerName() As String
            Get
                Return ResourceManager.GetString("strEnterYourPlayerName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strEnterYourRegistrationCode() As String
            Get
                Return ResourceManager.GetString("strEnterYourRegistrationCode", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strErrorAccessingEmail1() As String
            Get
                Return ResourceManager.GetString("strErrorAccessingEmail1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strErrorAccessingEmail2() As String
            Get
                Return ResourceManager.GetString("strErrorAccessingEmail2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strErrorLoadingBackgroundImage() As String
            Get
                Return ResourceManager.GetString("strErrorLoadingBackgroundImage", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strExitCMD() As String
            Get
                Return ResourceManager.GetString("strExitCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strExpired() As String
            Get
                Return ResourceManager.GetString("strExpired", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strExpiredInfo1() As String
            Get
                Return ResourceManager.GetString("strExpiredInfo1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strExpiredInfo2() As String
            Get
                Return ResourceManager.GetString("strExpiredInfo2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strFiveCardHandValue() As String
            Get
                Return ResourceManager.GetString("strFiveCardHandValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strFlush() As String
            Get
                Return ResourceManager.GetString("strFlush", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strFlushes() As String
            Get
                Return ResourceManager.GetString("strFlushes", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strGameOptionsAreNowSetToDefault() As String
            Get
                Return ResourceManager.GetString("strGameOptionsAreNowSetToDefault", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strGameOver() As String
            Get
                Return ResourceManager.GetString("strGameOver", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strGamePaused() As String
            Get
                Return ResourceManager.GetString("strGamePaused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strGiveUpCMD() As String
            Get
                Return ResourceManager.GetString("strGiveUpCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strGridSize() As String
            Get
                Return ResourceManager.GetString("strGridSize", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strGroupValue() As String
            Get
                Return ResourceManager.GetString("strGroupValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strGuessesRemaining() As String
            Get
                Return ResourceManager.GetString("strGuessesRemaining", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strHighestScoreAppearsToBe1() As String
            Get
                Return ResourceManager.GetString("strHighestScoreAppearsToBe1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strHighestScoreAppearsToBe2() As String
            Get
                Return ResourceManager.GetString("strHighestScoreAppearsToBe2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strHighScore() As String
            Get
                Return ResourceManager.GetString("strHighScore", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strHighScoreListingFor() As String
            Get
                Return ResourceManager.GetString("strHighScoreListingFor", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strHighScoreSubmissionFor() As String
            Get
                Return ResourceManager.GetString("strHighScoreSubmissionFor", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strHitCMD() As String
            Get
                Return ResourceManager.GetString("strHitCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strHomeTown() As String
            Get
                Return ResourceManager.GetString("strHomeTown", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strHowToModifyThePhrases() As String
            Get
                Return ResourceManager.GetString("strHowToModifyThePhrases", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strHowToPlay() As String
            Get
                Return ResourceManager.GetString("strHowToPlay", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strINeedToRegisterCMD() As String
            Get
                Return ResourceManager.GetString("strINeedToRegisterCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strInfo() As String
            Get
                Return ResourceManager.GetString("strInfo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strInitialCardValue() As String
            Get
                Return ResourceManager.GetString("strInitialCardValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strIsNowRegisteredThanks() As String
            Get
                Return ResourceManager.GetString("strIsNowRegisteredThanks", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strJumbleCMD() As String
            Get
                Return ResourceManager.GetString("strJumbleCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strJumblesPerRound() As String
            Get
                Return ResourceManager.GetString("strJumblesPerRound", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strLetsPlayCMD() As String
            Get
                Return ResourceManager.GetString("strLetsPlayCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strLocked() As String
            Get
                Return ResourceManager.GetString("strLocked", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMailMessage() As String
            Get
                Return ResourceManager.GetString("strMailMessage", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMailSubject() As String
            Get
                Return ResourceManager.GetString("strMailSubject", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMailTo() As String
            Get
                Return ResourceManager.GetString("strMailTo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMakeXForBonus1() As String
            Get
                Return ResourceManager.GetString("strMakeXForBonus1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMakeXForBonus2() As String
            Get
                Return ResourceManager.GetString("strMakeXForBonus2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMessageHasBeenPlacedInOutbox() As String
            Get
                Return ResourceManager.GetString("strMessageHasBeenPlacedInOutbox", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMinimumNumberOfBoxesInAGroup() As String
            Get
                Return ResourceManager.GetString("strMinimumNumberOfBoxesInAGroup", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMinute() As String
            Get
                Return ResourceManager.GetString("strMinute", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMinutes() As String
            Get
                Return ResourceManager.GetString("strMinutes", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMnuBeforeAndAfter() As String
            Get
                Return ResourceManager.GetString("strMnuBeforeAndAfter", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMnuFamousPhrases() As String
            Get
                Return ResourceManager.GetString("strMnuFamousPhrases", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMnuMiscellaneous() As String
            Get
                Return ResourceManager.GetString("strMnuMiscellaneous", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMnuMusic() As String
            Get
                Return ResourceManager.GetString("strMnuMusic", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMnuPeopleAndNames() As String
            Get
                Return ResourceManager.GetString("strMnuPeopleAndNames", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMnuPlaces() As String
            Get
                Return ResourceManager.GetString("strMnuPlaces", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMnuRandom() As String
            Get
                Return ResourceManager.GetString("strMnuRandom", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMnuSports() As String
            Get
                Return ResourceManager.GetString("strMnuSports", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMnuTVAndMovies() As String
            Get
                Return ResourceManager.GetString("strMnuTVAndMovies", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMoreRegInfo1() As String
            Get
                Return ResourceManager.GetString("strMoreRegInfo1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMoveTimer() As String
            Get
                Return ResourceManager.GetString("strMoveTimer", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMoveTimerMaxValue() As String
            Get
                Return ResourceManager.GetString("strMoveTimerMaxValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strMoveTimerMinValue() As String
            Get
                Return ResourceManager.GetString("strMoveTimerMinValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strName() As String
            Get
                Return ResourceManager.GetString("strName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strNextCardValue() As String
            Get
                Return ResourceManager.GetString("strNextCardValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strNextLetterIsWorth() As String
            Get
                Return ResourceManager.GetString("strNextLetterIsWorth", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strNoMovesRemaining() As String
            Get
                Return ResourceManager.GetString("strNoMovesRemaining", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strNoPointsEarned() As String
            Get
                Return ResourceManager.GetString("strNoPointsEarned", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strNoScore() As String
            Get
                Return ResourceManager.GetString("strNoScore", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strNoteThatCustomScoreDontGoToTheWeb() As String
            Get
                Return ResourceManager.GetString("strNoteThatCustomScoreDontGoToTheWeb", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strNoValidMovesRemain() As String
            Get
                Return ResourceManager.GetString("strNoValidMovesRemain", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strNoValidScoreSoNoSubmit() As String
            Get
                Return ResourceManager.GetString("strNoValidScoreSoNoSubmit", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strNumberOfCardPasses() As String
            Get
                Return ResourceManager.GetString("strNumberOfCardPasses", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strNumberOfCardsInALongRun() As String
            Get
                Return ResourceManager.GetString("strNumberOfCardsInALongRun", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strNumberOfStartingColors() As String
            Get
                Return ResourceManager.GetString("strNumberOfStartingColors", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strNumberOfStartingColumns() As String
            Get
                Return ResourceManager.GetString("strNumberOfStartingColumns", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strNumberPassesAllowed() As String
            Get
                Return ResourceManager.GetString("strNumberPassesAllowed", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strOKCMD() As String
            Get
                Return ResourceManager.GetString("strOKCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strOnePeakCleared() As String
            Get
                Return ResourceManager.GetString("strOnePeakCleared", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strOpenSavedGame() As String
            Get
                Return ResourceManager.GetString("strOpenSavedGame", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strOptions() As String
            Get
                Return ResourceManager.GetString("strOptions", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strOrphanedCard() As String
            Get
                Return ResourceManager.GetString("strOrphanedCard", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strOverWritesAllowed() As String
            Get
                Return ResourceManager.GetString("strOverWritesAllowed", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strOverwritesRemaining() As String
            Get
                Return ResourceManager.GetString("strOverwritesRemaining", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPairs() As String
            Get
                Return ResourceManager.GetString("strPairs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPairScore() As String
            Get
                Return ResourceManager.GetString("strPairScore", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPartOf() As String
            Get
                Return ResourceManager.GetString("strPartOf", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPassCMD() As String
            Get
                Return ResourceManager.GetString("strPassCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPassesRemaining() As String
            Get
                Return ResourceManager.GetString("strPassesRemaining", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPauseCMD() As String
            Get
                Return ResourceManager.GetString("strPauseCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPeak1Complete() As String
            Get
                Return ResourceManager.GetString("strPeak1Complete", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPeak2Complete() As String
            Get
                Return ResourceManager.GetString("strPeak2Complete", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPeak3Complete() As String
            Get
                Return ResourceManager.GetString("strPeak3Complete", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPeakCompletionBonus() As String
            Get
                Return ResourceManager.GetString("strPeakCompletionBonus", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPercentComplete() As String
            Get
                Return ResourceManager.GetString("strPercentComplete", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPhraseCompletionBonus() As String
            Get
                Return ResourceManager.GetString("strPhraseCompletionBonus", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPickAPairCMD() As String
            Get
                Return ResourceManager.GetString("strPickAPairCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPlayCMD() As String
            Get
                Return ResourceManager.GetString("strPlayCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPlayRegVersionCMD() As String
            Get
                Return ResourceManager.GetString("strPlayRegVersionCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPlayTrialVersionCMD() As String
            Get
                Return ResourceManager.GetString("strPlayTrialVersionCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPleaseSeeRegistrationUnderHelpMenu() As String
            Get
                Return ResourceManager.GetString("strPleaseSeeRegistrationUnderHelpMenu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointPerPair() As String
            Get
                Return ResourceManager.GetString("strPointPerPair", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPoints() As String
            Get
                Return ResourceManager.GetString("strPoints", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsAwardedPerGuessRemaining() As String
            Get
                Return ResourceManager.GetString("strPointsAwardedPerGuessRemaining", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsDeductedForUnplayedCards() As String
            Get
                Return ResourceManager.GetString("strPointsDeductedForUnplayedCards", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsEarned() As String
            Get
                Return ResourceManager.GetString("strPointsEarned", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsEarnedThisRound() As String
            Get
                Return ResourceManager.GetString("strPointsEarnedThisRound", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsForBonusRound() As String
            Get
                Return ResourceManager.GetString("strPointsForBonusRound", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsForClearingAColumn() As String
            Get
                Return ResourceManager.GetString("strPointsForClearingAColumn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsForClearingPlayingField() As String
            Get
                Return ResourceManager.GetString("strPointsForClearingPlayingField", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsForClearingUpperField() As String
            Get
                Return ResourceManager.GetString("strPointsForClearingUpperField", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsForPhraseCompletion() As String
            Get
                Return ResourceManager.GetString("strPointsForPhraseCompletion", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsNeededForNextRound() As String
            Get
                Return ResourceManager.GetString("strPointsNeededForNextRound", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsPerCard() As String
            Get
                Return ResourceManager.GetString("strPointsPerCard", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsPerCardPlayed() As String
            Get
                Return ResourceManager.GetString("strPointsPerCardPlayed", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsPerEleven() As String
            Get
                Return ResourceManager.GetString("strPointsPerEleven", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsPerFlush() As String
            Get
                Return ResourceManager.GetString("strPointsPerFlush", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsPerPair() As String
            Get
                Return ResourceManager.GetString("strPointsPerPair", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsPerRun() As String
            Get
                Return ResourceManager.GetString("strPointsPerRun", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsPerSecond() As String
            Get
                Return ResourceManager.GetString("strPointsPerSecond", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsPerTriple() As String
            Get
                Return ResourceManager.GetString("strPointsPerTriple", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsPerTwentyone() As String
            Get
                Return ResourceManager.GetString("strPointsPerTwentyone", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointsXTimeRemaining() As String
            Get
                Return ResourceManager.GetString("strPointsXTimeRemaining", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPointValue() As String
            Get
                Return ResourceManager.GetString("strPointValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPrepareforBonusRound() As String
            Get
                Return ResourceManager.GetString("strPrepareforBonusRound", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPrepareForRound() As String
            Get
                Return ResourceManager.GetString("strPrepareForRound", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPrepareforRound2() As String
            Get
                Return ResourceManager.GetString("strPrepareforRound2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPrepareforRound3() As String
            Get
                Return ResourceManager.GetString("strPrepareforRound3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strProductID() As String
            Get
                Return ResourceManager.GetString("strProductID", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strPurchaseRegistrationCodeCMD() As String
            Get
                Return ResourceManager.GetString("strPurchaseRegistrationCodeCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRegister() As String
            Get
                Return ResourceManager.GetString("strRegister", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRegisterCMD() As String
            Get
                Return ResourceManager.GetString("strRegisterCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRegisteredEdition() As String
            Get
                Return ResourceManager.GetString("strRegisteredEdition", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRegisterMeCMD() As String
            Get
                Return ResourceManager.GetString("strRegisterMeCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRegistration() As String
            Get
                Return ResourceManager.GetString("strRegistration", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRegistrationInfo() As String
            Get
                Return ResourceManager.GetString("strRegistrationInfo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strReplayCMD() As String
            Get
                Return ResourceManager.GetString("strReplayCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strResetHighestRunCMD() As String
            Get
                Return ResourceManager.GetString("strResetHighestRunCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strResetWarningsCMD() As String
            Get
                Return ResourceManager.GetString("strResetWarningsCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strResumeCMD() As String
            Get
                Return ResourceManager.GetString("strResumeCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRound() As String
            Get
                Return ResourceManager.GetString("strRound", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRoundBonus() As String
            Get
                Return ResourceManager.GetString("strRoundBonus", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRoundLowerCase() As String
            Get
                Return ResourceManager.GetString("strRoundLowerCase", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRoundScore() As String
            Get
                Return ResourceManager.GetString("strRoundScore", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRoundsLowerCase() As String
            Get
                Return ResourceManager.GetString("strRoundsLowerCase", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRules() As String
            Get
                Return ResourceManager.GetString("strRules", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRun() As String
            Get
                Return ResourceManager.GetString("strRun", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRunFlush() As String
            Get
                Return ResourceManager.GetString("strRunFlush", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRuns() As String
            Get
                Return ResourceManager.GetString("strRuns", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strRunScore() As String
            Get
                Return ResourceManager.GetString("strRunScore", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strSaveGame() As String
            Get
                Return ResourceManager.GetString("strSaveGame", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strScore() As String
            Get
                Return ResourceManager.GetString("strScore", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strScoreNeededForNextRound() As String
            Get
                Return ResourceManager.GetString("strScoreNeededForNextRound", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strSeconds() As String
            Get
                Return ResourceManager.GetString("strSeconds", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strSelect() As String
            Get
                Return ResourceManager.GetString("strSelect", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strSelect5ConsonantsAnd1Vowel() As String
            Get
                Return ResourceManager.GetString("strSelect5ConsonantsAnd1Vowel", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strSelectBackgroundImage() As String
            Get
                Return ResourceManager.GetString("strSelectBackgroundImage", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strSelectYourGame() As String
            Get
                Return ResourceManager.GetString("strSelectYourGame", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strSendCMD() As String
            Get
                Return ResourceManager.GetString("strSendCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strSolveItCMD() As String
            Get
                Return ResourceManager.GetString("strSolveItCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strSorryCustomizedScoreTryAgain() As String
            Get
                Return ResourceManager.GetString("strSorryCustomizedScoreTryAgain", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strSorryInvalidRegCode() As String
            Get
                Return ResourceManager.GetString("strSorryInvalidRegCode", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strSorryPlayerNameMayNotContain() As String
            Get
                Return ResourceManager.GetString("strSorryPlayerNameMayNotContain", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strState() As String
            Get
                Return ResourceManager.GetString("strState", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strSubmitCMD() As String
            Get
                Return ResourceManager.GetString("strSubmitCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTakeScoreCMD() As String
            Get
                Return ResourceManager.GetString("strTakeScoreCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strThanksForPlaying() As String
            Get
                Return ResourceManager.GetString("strThanksForPlaying", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strThankYou() As String
            Get
                Return ResourceManager.GetString("strThankYou", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strThereAreNoLegalMovesRemaining() As String
            Get
                Return ResourceManager.GetString("strThereAreNoLegalMovesRemaining", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strThisGameSessionHasLasted() As String
            Get
                Return ResourceManager.GetString("strThisGameSessionHasLasted", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strThisIsSessionNumber() As String
            Get
                Return ResourceManager.GetString("strThisIsSessionNumber", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strThisTrialEditionWillExpireAfter() As String
            Get
                Return ResourceManager.GetString("strThisTrialEditionWillExpireAfter", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strThisTrialVersionHasExpiredRegistrationIsOnly() As String
            Get
                Return ResourceManager.GetString("strThisTrialVersionHasExpiredRegistrationIsOnly", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strThisWillClearAllHighScores() As String
            Get
                Return ResourceManager.GetString("strThisWillClearAllHighScores", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strThreePeaksCleared() As String
            Get
                Return ResourceManager.GetString("strThreePeaksCleared", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTime() As String
            Get
                Return ResourceManager.GetString("strTime", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTimeBonus() As String
            Get
                Return ResourceManager.GetString("strTimeBonus", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTimeBonusLowerLimit() As String
            Get
                Return ResourceManager.GetString("strTimeBonusLowerLimit", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTimeBonusUpperLimit() As String
            Get
                Return ResourceManager.GetString("strTimeBonusUpperLimit", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTimeHasExpired() As String
            Get
                Return ResourceManager.GetString("strTimeHasExpired", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTimeisJustAboutGone() As String
            Get
                Return ResourceManager.GetString("strTimeisJustAboutGone", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTimeLimitPerRound() As String
            Get
                Return ResourceManager.GetString("strTimeLimitPerRound", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTimesUp() As String
            Get
                Return ResourceManager.GetString("strTimesUp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strZalbeVanGamesPresents() As String
            Get
                Return ResourceManager.GetString("strZalbeVanGamesPresents", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTip() As String
            Get
                Return ResourceManager.GetString("strTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTipOfTheDay() As String
            Get
                Return ResourceManager.GetString("strTipOfTheDay", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTitlePokerScrambleCMD() As String
            Get
                Return ResourceManager.GetString("strTitlePokerScrambleCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTopicBeforeAndAfter() As String
            Get
                Return ResourceManager.GetString("strTopicBeforeAndAfter", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTopicFamousPhrases() As String
            Get
                Return ResourceManager.GetString("strTopicFamousPhrases", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTopicMiscellaneous() As String
            Get
                Return ResourceManager.GetString("strTopicMiscellaneous", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTopicMoviesAndTV() As String
            Get
                Return ResourceManager.GetString("strTopicMoviesAndTV", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTopicMusic() As String
            Get
                Return ResourceManager.GetString("strTopicMusic", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTopicPeopleAndNames() As String
            Get
                Return ResourceManager.GetString("strTopicPeopleAndNames", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTopicPlacesAndGeography() As String
            Get
                Return ResourceManager.GetString("strTopicPlacesAndGeography", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTopicSports() As String
            Get
                Return ResourceManager.GetString("strTopicSports", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTrialEdition() As String
            Get
                Return ResourceManager.GetString("strTrialEdition", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTriple() As String
            Get
                Return ResourceManager.GetString("strTriple", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTriplePeaksCMD() As String
            Get
                Return ResourceManager.GetString("strTriplePeaksCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTriples() As String
            Get
                Return ResourceManager.GetString("strTriples", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTwentyOneBonusScore() As String
            Get
                Return ResourceManager.GetString("strTwentyOneBonusScore", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTwentyOnesCounter() As String
            Get
                Return ResourceManager.GetString("strTwentyOnesCounter", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTwentyOnesMultiplier() As String
            Get
                Return ResourceManager.GetString("strTwentyOnesMultiplier", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTwentyOneTimer() As String
            Get
                Return ResourceManager.GetString("strTwentyOneTimer", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTwentyOneTimerLength() As String
            Get
                Return ResourceManager.GetString("strTwentyOneTimerLength", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strTwoPeaksCleared() As String
            Get
                Return ResourceManager.GetString("strTwoPeaksCleared", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strUnknownPlayer() As String
            Get
                Return ResourceManager.GetString("strUnknownPlayer", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strVerifyScoreSubmission1() As String
            Get
                Return ResourceManager.GetString("strVerifyScoreSubmission1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strVerifyScoreSubmission2() As String
            Get
                Return ResourceManager.GetString("strVerifyScoreSubmission2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strVersion() As String
            Get
                Return ResourceManager.GetString("strVersion", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strVersionOf() As String
            Get
                Return ResourceManager.GetString("strVersionOf", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strVisitTheGameSuiteWbSiteCMD() As String
            Get
                Return ResourceManager.GetString("strVisitTheGameSuiteWbSiteCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strVisitTheWebSiteFenreRix() As String
            Get
                Return ResourceManager.GetString("strVisitTheWebSiteFenreRix", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strWarning() As String
            Get
                Return ResourceManager.GetString("strWarning", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strWarningCustomOptions() As String
            Get
                Return ResourceManager.GetString("strWarningCustomOptions", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strWebSiteForMoreInfo() As String
            Get
                Return ResourceManager.GetString("strWebSiteForMoreInfo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strWelcomeTo() As String
            Get
                Return ResourceManager.GetString("strWelcomeTo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strWild() As String
            Get
                Return ResourceManager.GetString("strWild", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strWordScrambleCMD() As String
            Get
                Return ResourceManager.GetString("strWordScrambleCMD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strYouCurrentlyHaveGameInProgress() As String
            Get
                Return ResourceManager.GetString("strYouCurrentlyHaveGameInProgress", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strYouHaveAchievedHighScore() As String
            Get
                Return ResourceManager.GetString("strYouHaveAchievedHighScore", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strYouHavePlayed() As String
            Get
                Return ResourceManager.GetString("strYouHavePlayed", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strYourCopyOf() As String
            Get
                Return ResourceManager.GetString("strYourCopyOf", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strYourListingWillLookLike() As String
            Get
                Return ResourceManager.GetString("strYourListingWillLookLike", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strYourProductIDis() As String
            Get
                Return ResourceManager.GetString("strYourProductIDis", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strYourRegCodeOnLine() As String
            Get
                Return ResourceManager.GetString("strYourRegCodeOnLine", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property strYouWillNeedYourProductIDToReg() As String
            Get
                Return ResourceManager.GetString("strYouWillNeedYourProductIDToReg", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Trophy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Trophy", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Trophy1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Trophy1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property W() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("W", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property WhiteGameBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WhiteGameBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property WhiteGameBoxHighlited() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WhiteGameBoxHighlited", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property YellowBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YellowBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property YellowGameBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YellowGameBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property YellowGameBoxHighLited() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YellowGameBoxHighLited", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
