Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Class Language
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("www.PrileVik.de_DORVALIN_Toolbox_for_Forgotten_Hope_0._7.Language", GetType(Language).Assembly)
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
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property strFileList() As String
            Get
                Return ResourceManager.GetString("strFileList", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strFoundFile() As String
            Get
                Return ResourceManager.GetString("strFoundFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strGBLocal() As String
            Get
                Return ResourceManager.GetString("strGBLocal", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strGBServer() As String
            Get
                Return ResourceManager.GetString("strGBServer", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox0() As String
            Get
                Return ResourceManager.GetString("strMsgBox0", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox1() As String
            Get
                Return ResourceManager.GetString("strMsgBox1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox10() As String
            Get
                Return ResourceManager.GetString("strMsgBox10", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox11() As String
            Get
                Return ResourceManager.GetString("strMsgBox11", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox12() As String
            Get
                Return ResourceManager.GetString("strMsgBox12", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox13() As String
            Get
                Return ResourceManager.GetString("strMsgBox13", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox14() As String
            Get
                Return ResourceManager.GetString("strMsgBox14", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox15() As String
            Get
                Return ResourceManager.GetString("strMsgBox15", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox16() As String
            Get
                Return ResourceManager.GetString("strMsgBox16", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox17() As String
            Get
                Return ResourceManager.GetString("strMsgBox17", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox18() As String
            Get
                Return ResourceManager.GetString("strMsgBox18", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox2() As String
            Get
                Return ResourceManager.GetString("strMsgBox2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox3() As String
            Get
                Return ResourceManager.GetString("strMsgBox3", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox4() As String
            Get
                Return ResourceManager.GetString("strMsgBox4", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox5() As String
            Get
                Return ResourceManager.GetString("strMsgBox5", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox6() As String
            Get
                Return ResourceManager.GetString("strMsgBox6", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox7() As String
            Get
                Return ResourceManager.GetString("strMsgBox7", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox8() As String
            Get
                Return ResourceManager.GetString("strMsgBox8", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strMsgBox9() As String
            Get
                Return ResourceManager.GetString("strMsgBox9", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strNoServerFile() As String
            Get
                Return ResourceManager.GetString("strNoServerFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strNotFoundFile() As String
            Get
                Return ResourceManager.GetString("strNotFoundFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strPBEndUpdate() As String
            Get
                Return ResourceManager.GetString("strPBEndUpdate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strPBErrorUpdate() As String
            Get
                Return ResourceManager.GetString("strPBErrorUpdate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strPBUpdate() As String
            Get
                Return ResourceManager.GetString("strPBUpdate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strServerFoundFile() As String
            Get
                Return ResourceManager.GetString("strServerFoundFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strWait1() As String
            Get
                Return ResourceManager.GetString("strWait1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strWait2() As String
            Get
                Return ResourceManager.GetString("strWait2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strWait3() As String
            Get
                Return ResourceManager.GetString("strWait3", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
