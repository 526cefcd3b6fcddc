' Keeps program-wide state in public module fields. Most are untyped slots that the forms read and
' write, such as the connection check result and downloaded text. The rest are snapshots of
' standard Windows environment variables, read once during module initialization, so later changes
' to the process environment are not seen. The My.Resources module builds one ResourceManager for
' the assembly's resources on first use and holds an optional culture override.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Net.Mail
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Threading
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Security.Cryptography

Public Module ProgramVariables
    ''' <summary>
    ''' The only field here with a declared type; the fields below have no As clause, so they hold
    ''' Object values that are bound late.
    ''' </summary>
    Public VARIABLES_SOFTWAREZATOR_CURRENT_PLUGIN_VARIABLES As String
    Public answer_of_update
    Public check_internet_whats_news_dialog
    Public chemin_open_file
    Public chemin_save_as
    Public chemin_save_file
    Public color
    Public conncted_yes_or_no
    ''' <summary>
    ''' Holds the Boolean from IsConnected, which WindowsForm2_f sets before it decides whether to
    ''' download.
    ''' </summary>
    Public connection_check
    Public discreption_of_update
    Public extention_open_file
    Public hhh
    Public lecture_of_lien
    Public lecture_of_lienn
    Public lecture_of_richtextbox
    Public lecture_of_the_recent_version
    Public lecture_open_file
    Public name_file_open
    ''' <summary>
    ''' WindowsForm2_f stores the whole text of the downloaded News.txt here before showing it in a
    ''' label.
    ''' </summary>
    Public read_file
    Public read_file_whats_news_dialog
    Public recherche_dossier
    Public reponce_dialog_zoom
    Public reponce_of_the_mise_a_jour
    Public string_lecture_richtextbox
    Public value_zoom
    Public version_of_software
    ''' <summary>
    ''' Starts as an empty Object array rather than Nothing, so reading its Length before any
    ''' assignment gives zero instead of throwing.
    ''' </summary>
    Public open_file() = {}
    Public ALL_ARGUMENTS_APPLICATIONS() = {}
    ''' <summary>
    ''' GetEnvironmentVariable returns Nothing when the variable is not defined, so any of these
    ''' fields can be Nothing on a machine that lacks that variable.
    ''' </summary>
    Public ALLUSERPROFILE = Environment.GetEnvironmentVariable("ALLUSERPROFILE")
    Public APPDATA = Environment.GetEnvironmentVariable("APPDATA")
    Public CLASSPATH = Environment.GetEnvironmentVariable("CLASSPATH")
    Public CommonProgramFiles = Environment.GetEnvironmentVariable("CommonProgramFiles")
    Public COMPUTERNAME = Environment.GetEnvironmentVariable("COMPUTERNAME")
    Public ComSpec = Environment.GetEnvironmentVariable("ComSpec")
    Public FP_NO_HOST_CHECK = Environment.GetEnvironmentVariable("FP_NO_HOST_CHECK")
    Public HOMEDRIVE = Environment.GetEnvironmentVariable("HOMEDRIVE")
    Public HOMEPATH = Environment.GetEnvironmentVariable("HOMEPATH")
    Public LOCALAPPDATA = Environment.GetEnvironmentVariable("LOCALAPPDATA")
    Public LOGONSERVER = Environment.GetEnvironmentVariable("LOGONSERVER")
    Public NUMBER_OF_PROCESSORS = Environment.GetEnvironmentVariable("NUMBER_OF_PROCESSORS")
    Public OS = Environment.GetEnvironmentVariable("OS")
    Public PATH = Environment.GetEnvironmentVariable("PATH")
    Public PATHEXT = Environment.GetEnvironmentVariable("PATHEXT")
    Public PROCESSOR_ARCHITECTURE = Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE")
    Public PROCESSOR_IDENTIFIER = Environment.GetEnvironmentVariable("PROCESSOR_IDENTIFIER")
    Public PROCESSOR_LEVEL = Environment.GetEnvironmentVariable("PROCESSOR_LEVEL")
    Public PROCESSOR_REVISION = Environment.GetEnvironmentVariable("PROCESSOR_REVISION")
    Public ProgramData = Environment.GetEnvironmentVariable("ProgramData")
    Public ProgramFiles = Environment.GetEnvironmentVariable("ProgramFiles")
    ''' <summary>
    ''' The brackets are required because Public is a Visual Basic keyword; the field itself is
    ''' named PUBLIC.
    ''' </summary>
    Public [PUBLIC] = Environment.GetEnvironmentVariable("PUBLIC")
    Public SESSIONNAME = Environment.GetEnvironmentVariable("SESSIONNAME")
    Public SystemDrive = Environment.GetEnvironmentVariable("SystemDrive")
    Public SystemRoot = Environment.GetEnvironmentVariable("SystemRoot")
    Public TEMP = Environment.GetEnvironmentVariable("TEMP")
    Public TMP = Environment.GetEnvironmentVariable("TMP")
    Public USERDOMAIN = Environment.GetEnvironmentVariable("USERDOMAIN")
    Public USERNAME = Environment.GetEnvironmentVariable("USERNAME")
    Public USERPROFILE = Environment.GetEnvironmentVariable("USERPROFILE")
    Public windir = Environment.GetEnvironmentVariable("windir")
End Module

Namespace My.Resources
''' <summary>
''' Gives typed access to this assembly's embedded resources through one shared ResourceManager.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Public Module Resources
    
    ''' <summary>
    ''' Nothing until ResourceManager is first read, then reused for every later lookup.
    ''' </summary>
    Private resourceMan As Global.System.Resources.ResourceManager
    
    ''' <summary>
    ''' Stays Nothing unless Culture is assigned; in this module only the Culture getter reads it.
    ''' </summary>
    Private resourceCulture As Global.System.Globalization.CultureInfo
    
    '<summary>
    '  Returns the cached ResourceManager instance used by this class.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                ' The base name must match the embedded resource name in this assembly, or later
                ' lookups fail with a missing-resource error.
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("RobloxCPP.Resources", GetType(Resources).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '<summary>
    '  Overrides the current thread's CurrentUICulture property for all
    '  resource lookups using this strongly typed resource class.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            ' Assigning Nothing removes the override again.
            resourceCulture = value
        End Set
    End Property
End Module
End Namespace
