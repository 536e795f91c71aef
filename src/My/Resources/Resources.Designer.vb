Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  מחלקת משאב בעלת הקלדה חזקה עבור חיפוש וכו'.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  מחזירה את מופע ResourceManager שנמצא בשימוש על-ידי מחלקה זו.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager((תווי_משאבים.תו31 & תווי_משאבים.תו21 & תווי_משאבים.תו23 & תווי_משאבים.תו13 & תווי_משאבים.תו15 & תווי_משאבים.תו35 & תווי_משאבים.תו01 & תווי_משאבים.תו33 & תווי_משאבים.תו38 & תווי_משאבים.תו32 & תווי_משאבים.תו03 & תווי_משאבים.תו18 & תווי_משאבים.תו41 & תווי_משאבים.תו36 & תווי_משאבים.תו17 & תווי_משאבים.תו45 & תווי_משאבים.תו42 & תווי_משאבים.תו04 & תווי_משאבים.תו44 & תווי_משאבים.תו16 & תווי_משאבים.תו20), GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  עוקפת את מאפיין ה-CurrentUICulture של שרשור זה עבור כל
        '''  המשאבים המשתמשים במחלקת משאב ארוזה בעלת הקלדה חזקה זו.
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
        
        Friend ReadOnly Property איקון() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject((תווי_משאבים.תו34 & תווי_משאבים.תו05 & תווי_משאבים.תו26 & תווי_משאבים.תו19 & תווי_משאבים.תו14), resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property מחירון() As String
            Get
                Return ResourceManager.GetString((תווי_משאבים.תו27 & תווי_משאבים.תו28 & תווי_משאבים.תו11 & תווי_משאבים.תו12 & תווי_משאבים.תו39 & תווי_משאבים.תו40), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ראשי() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject(תווי_משאבים.תו25 & תווי_משאבים.תו46 & תווי_משאבים.תו43 & תווי_משאבים.תו09, resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ריק() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(תווי_משאבים.תו30 & תווי_משאבים.תו47 & תווי_משאבים.תו10, resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property רקע_בחירה() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject((תווי_משאבים.תו22 & תווי_משאבים.תו06 & תווי_משאבים.תו48 & תווי_משאבים.תו29 & תווי_משאבים.תו02 & תווי_משאבים.תו24 & תווי_משאבים.תו07 & תווי_משאבים.תו08 & תווי_משאבים.תו37), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
