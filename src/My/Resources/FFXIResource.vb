' Exposes the setup program's localized strings as Shared read-only String properties, each of
' which looks up its own key in one shared ResourceManager. The manager is built on the first
' property read and kept in a Shared field. Every lookup passes the Shared culture field, which
' stays Nothing unless Culture is set. Other code, such as ucFeatures, reads these properties to
' fill labels and list items. Setting Culture before those reads therefore changes which language
' the controls receive.
Option Strict On
Option Explicit On


Namespace My.Resources
    
    ''' <summary>
    ''' Friend scope keeps the class inside this assembly. DebuggerNonUserCode makes the debugger
    ''' step over these members when only user code is being debugged.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class FFXIResource
        
        ''' <summary>
        ''' Holds the manager once it has been created. It is Nothing until ResourceManager is first
        ''' read, and nothing in this class resets it afterwards.
        ''' </summary>
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        ''' <summary>
        ''' This culture is passed to every GetString call here. While it is Nothing,
        ''' ResourceManager uses the current thread's CurrentUICulture, so each lookup follows the
        ''' thread's UI culture at the moment of the read.
        ''' </summary>
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                ' ReferenceEquals against Nothing tests for a missing manager without calling any
                ' equality operator.
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    ' The base name must match the embedded .resources name in this assembly. If
                    ' it does not, this constructor still succeeds, and the failure appears on the
                    ' first GetString call. Building the manager in a local first means the field
                    ' is only ever assigned a fully constructed manager.
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("FFXISETUP.FFXIResource", GetType(FFXIResource).Assembly)
                    resourceMan = temp
                End If
                ' Later reads return the same stored manager, so all properties share one resource
                ' cache.
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                ' Returns Nothing until a caller assigns a culture.
                Return resourceCulture
            End Get
            Set
                ' Setting Nothing restores lookups through the thread's CurrentUICulture. The
                ' change affects later property reads only; text already copied into controls
                ' keeps its old language.
                resourceCulture = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each property below does one lookup per read and keeps no cache of its own. It returns
        ''' the entry whose key matches the property name exactly, falling back through parent
        ''' cultures to the neutral resources. It returns Nothing when no entry has that key.
        ''' </summary>
        Friend Shared ReadOnly Property BACKBUTTON() As String
            Get
                Return ResourceManager.GetString("BACKBUTTON", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CANCELBUTTON() As String
            Get
                Return ResourceManager.GetString("CANCELBUTTON", resourceCulture)
            End Get
        End Property
        
        ''' <summary>
        ''' ucFeatures.PopulateUI writes this string into list item 0. Items 0 to 7 take DIRECTX81,
        ''' then PLAYONLINE, then the six FINALFANTASYXI entries, in a fixed order that the byte
        ''' amounts in CalcSpace depend on.
        ''' </summary>
        Friend Shared ReadOnly Property DIRECTX81() As String
            Get
                Return ResourceManager.GetString("DIRECTX81", resourceCulture)
            End Get
        End Property
        
        ''' <summary>
        ''' ERRORSTRING1 to ERRORSTRING4, like every key here, depend on the key name in the
        ''' resource data. Renaming an entry without renaming its property makes that property
        ''' return Nothing.
        ''' </summary>
        Friend Shared ReadOnly Property ERRORSTRING1() As String
            Get
                Return ResourceManager.GetString("ERRORSTRING1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ERRORSTRING2() As String
            Get
                Return ResourceManager.GetString("ERRORSTRING2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ERRORSTRING3() As String
            Get
                Return ResourceManager.GetString("ERRORSTRING3", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ERRORSTRING4() As String
            Get
                Return ResourceManager.GetString("ERRORSTRING4", resourceCulture)
            End Get
        End Property
        
        ''' <summary>
        ''' FEATURESLABEL1 to FEATURESLABEL5 supply the texts of the five labels in ucFeatures.
        ''' </summary>
        Friend Shared ReadOnly Property FEATURESLABEL1() As String
            Get
                Return ResourceManager.GetString("FEATURESLABEL1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FEATURESLABEL2() As String
            Get
                Return ResourceManager.GetString("FEATURESLABEL2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FEATURESLABEL3() As String
            Get
                Return ResourceManager.GetString("FEATURESLABEL3", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FEATURESLABEL4() As String
            Get
                Return ResourceManager.GetString("FEATURESLABEL4", resourceCulture)
            End Get
        End Property
        
        ''' <summary>
        ''' Besides being the initial text of feaLabel5, this string is the prefix that CalcSpace
        ''' joins with a space and a formatted size such as "26.5MB". When the total is exactly
        ''' zero, it is joined with " 0KB" instead.
        ''' </summary>
        Friend Shared ReadOnly Property FEATURESLABEL5() As String
            Get
                Return ResourceManager.GetString("FEATURESLABEL5", resourceCulture)
            End Get
        End Property
        
        ''' <summary>
        ''' This is list item 2 in ucFeatures. Its amount of 4700000000 bytes is the largest of the
        ''' eight items.
        ''' </summary>
        Friend Shared ReadOnly Property FINALFANTASYXI() As String
            Get
                Return ResourceManager.GetString("FINALFANTASYXI", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FINALFANTASYXIPROMATHIA() As String
            Get
                Return ResourceManager.GetString("FINALFANTASYXIPROMATHIA", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FINALFANTASYXISEEKERS() As String
            Get
                Return ResourceManager.GetString("FINALFANTASYXISEEKERS", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FINALFANTASYXITREASURES() As String
            Get
                Return ResourceManager.GetString("FINALFANTASYXITREASURES", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FINALFANTASYXIWINGS() As String
            Get
                Return ResourceManager.GetString("FINALFANTASYXIWINGS", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FINALFANTASYXIZILART() As String
            Get
                Return ResourceManager.GetString("FINALFANTASYXIZILART", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FINISHLABEL1() As String
            Get
                Return ResourceManager.GetString("FINISHLABEL1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FINISHLABEL2() As String
            Get
                Return ResourceManager.GetString("FINISHLABEL2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FINISHLABEL3() As String
            Get
                Return ResourceManager.GetString("FINISHLABEL3", resourceCulture)
            End Get
        End Property
        
        ''' <summary>
        ''' NEXTBUTTON, NEXTBUTTON1 and NEXTBUTTON2 are three separate keys, so each can hold
        ''' different text.
        ''' </summary>
        Friend Shared ReadOnly Property NEXTBUTTON() As String
            Get
                Return ResourceManager.GetString("NEXTBUTTON", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property NEXTBUTTON1() As String
            Get
                Return ResourceManager.GetString("NEXTBUTTON1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property NEXTBUTTON2() As String
            Get
                Return ResourceManager.GetString("NEXTBUTTON2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PLAYONLINE() As String
            Get
                Return ResourceManager.GetString("PLAYONLINE", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PROGRESSDETAILBUTTON() As String
            Get
                Return ResourceManager.GetString("PROGRESSDETAILBUTTON", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PROGRESSLABEL1() As String
            Get
                Return ResourceManager.GetString("PROGRESSLABEL1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PROGRESSLABEL2() As String
            Get
                Return ResourceManager.GetString("PROGRESSLABEL2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PROGRESSLABEL3() As String
            Get
                Return ResourceManager.GetString("PROGRESSLABEL3", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PROGRESSTEXTBOX1() As String
            Get
                Return ResourceManager.GetString("PROGRESSTEXTBOX1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SYSINFOBUTTON() As String
            Get
                Return ResourceManager.GetString("SYSINFOBUTTON", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property WELCOMELABEL1() As String
            Get
                Return ResourceManager.GetString("WELCOMELABEL1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property WELCOMELABEL2() As String
            Get
                Return ResourceManager.GetString("WELCOMELABEL2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property WELCOMELABEL4() As String
            Get
                Return ResourceManager.GetString("WELCOMELABEL4", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property WELCOMELABEL5() As String
            Get
                Return ResourceManager.GetString("WELCOMELABEL5", resourceCulture)
            End Get
        End Property
        
        ''' <summary>
        ''' WINTITLE is looked up the same way as every other property here, so it also follows
        ''' Culture and the thread's UI culture at the moment of the read.
        ''' </summary>
        Friend Shared ReadOnly Property WINTITLE() As String
            Get
                Return ResourceManager.GetString("WINTITLE", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
