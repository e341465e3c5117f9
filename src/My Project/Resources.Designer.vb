'------------------------------------------------------------------------------
' Strongly-typed resources of the program: bitmaps under src/Resources, and the Help topics' texts.
'------------------------------------------------------------------------------


Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Lesson_Timer_3.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property alClose() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("alClose", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property alertback1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("alertback1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property caret() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("caret", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CloseImage() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CloseImage", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CloseImageMask() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CloseImageMask", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property colon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("colon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property createPP() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("createPP", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DnOn() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DnOn", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DnOnMsk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DnOnMsk", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DnUp() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DnUp", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DnUpMsk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DnUpMsk", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property eight() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("eight", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exclam() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exclam", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property five() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("five", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property four() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("four", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property levelSlider() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("levelSlider", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mainback2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mainback2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mainMask() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mainMask", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MaxImage() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MaxImage", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MaxImageMask() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MaxImageMask", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu0() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu0", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu10() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu10", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu12() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu12", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu13() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu13", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu14() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu14", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu15() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu15", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu5", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu6", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menum1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menum1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menum10() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menum10", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menum11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menum11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menum12() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menum12", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menum13() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menum13", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menum2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menum2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menum3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menum3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menum4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menum4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menum5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menum5", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menum6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menum6", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menum7() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menum7", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menum8() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menum8", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menum9() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menum9", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MinimiseImage() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MinimiseImage", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MinimiseImageMask() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MinimiseImageMask", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nine() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nine", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nocaret() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nocaret", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property one() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("one", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property onOffSlider() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("onOffSlider", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OpClk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OpClk", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OpClkMsk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OpClkMsk", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OpMic() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OpMic", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OpMicMsk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OpMicMsk", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OpSwa() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OpSwa", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OpSwaMsk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OpSwaMsk", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property optionBack() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("optionBack", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seven() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("seven", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property six() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("six", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property srCL() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("srCL", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property StOn() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("StOn", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property StOnMsk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("StOnMsk", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property StUp() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("StUp", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property StUpMsk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("StUpMsk", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property three() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("three", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tick() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tick", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tickMsk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tickMsk", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property two() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("two", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UpOn() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UpOn", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UpOnMsk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UpOnMsk", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UpUp() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UpUp", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UpUpMsk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UpUpMsk", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property websiteBut1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("websiteBut1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WIStOn() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WIStOn", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WIStOnMsk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WIStOnMsk", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ZeOn() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZeOn", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ZeOnMsk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZeOnMsk", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zero() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zero", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ZeUp() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZeUp", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ZeUpMsk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZeUpMsk", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
