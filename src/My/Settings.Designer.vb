Option Strict On
Option Explicit On

Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public ReadOnly Property GName() As String
            Get
                Return CType(Me("GName"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=dbhost1.example\SQLEXPRESS;Initial Catalog=EasySOFT;Integrated Security=True")> _
        Public ReadOnly Property EasySOFTConnectionString() As String
            Get
                Return CType(Me("EasySOFTConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=dbhost2.example\SQLEXPRESS;Initial Catalog=EasySOFT;Integrated Securi"& _ 
            "ty=True")>  _
        Public ReadOnly Property EasySOFTConnectionString1() As String
            Get
                Return CType(Me("EasySOFTConnectionString1"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("''")>  _
        Public Property MAINSERVERNAME() As String
            Get
                Return CType(Me("MAINSERVERNAME"),String)
            End Get
            Set
                Me("MAINSERVERNAME") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property ConnectionString() As String
            Get
                Return CType(Me("ConnectionString"),String)
            End Get
            Set
                Me("ConnectionString") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property Purchase_Open() As String
            Get
                Return CType(Me("Purchase_Open"),String)
            End Get
            Set
                Me("Purchase_Open") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Purchase_KeyDN() As Boolean
            Get
                Return CType(Me("Purchase_KeyDN"),Boolean)
            End Get
            Set
                Me("Purchase_KeyDN") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SERVER() As String
            Get
                Return CType(Me("SERVER"),String)
            End Get
            Set
                Me("SERVER") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DATATBASE() As String
            Get
                Return CType(Me("DATATBASE"),String)
            End Get
            Set
                Me("DATATBASE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property Search_Grid() As String
            Get
                Return CType(Me("Search_Grid"),String)
            End Get
            Set
                Me("Search_Grid") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property Cur_Form() As String
            Get
                Return CType(Me("Cur_Form"),String)
            End Get
            Set
                Me("Cur_Form") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property PRINTER1() As String
            Get
                Return CType(Me("PRINTER1"),String)
            End Get
            Set
                Me("PRINTER1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property PRINTER2() As String
            Get
                Return CType(Me("PRINTER2"),String)
            End Get
            Set
                Me("PRINTER2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property PRINTER3() As String
            Get
                Return CType(Me("PRINTER3"),String)
            End Get
            Set
                Me("PRINTER3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property PRINTER4() As String
            Get
                Return CType(Me("PRINTER4"),String)
            End Get
            Set
                Me("PRINTER4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property PRINTER5() As String
            Get
                Return CType(Me("PRINTER5"),String)
            End Get
            Set
                Me("PRINTER5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Setting() As Integer
            Get
                Return CType(Me("Setting"),Integer)
            End Get
            Set
                Me("Setting") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Upgrade() As Integer
            Get
                Return CType(Me("Upgrade"),Integer)
            End Get
            Set
                Me("Upgrade") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=dbhost3.example\ELRETRO;Initial Catalog=ELRETRO;Integrated Security=True")> _
        Public ReadOnly Property ELRETROConnectionString() As String
            Get
                Return CType(Me("ELRETROConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property BaudRate() As String
            Get
                Return CType(Me("BaudRate"),String)
            End Get
            Set
                Me("BaudRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property Databits() As String
            Get
                Return CType(Me("Databits"),String)
            End Get
            Set
                Me("Databits") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property PortName() As String
            Get
                Return CType(Me("PortName"),String)
            End Get
            Set
                Me("PortName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property ParityBit() As String
            Get
                Return CType(Me("ParityBit"),String)
            End Get
            Set
                Me("ParityBit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property StopBit() As String
            Get
                Return CType(Me("StopBit"),String)
            End Get
            Set
                Me("StopBit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Super_DGV() As Global.System.Windows.Forms.DataGridView
            Get
                Return CType(Me("Super_DGV"),Global.System.Windows.Forms.DataGridView)
            End Get
            Set
                Me("Super_DGV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property Super_ReportSheet() As String
            Get
                Return CType(Me("Super_ReportSheet"),String)
            End Get
            Set
                Me("Super_ReportSheet") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("""""")>  _
        Public Property Super_ReportTitle() As String
            Get
                Return CType(Me("Super_ReportTitle"),String)
            End Get
            Set
                Me("Super_ReportTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sales_DGV() As Global.System.Windows.Forms.DataGridView
            Get
                Return CType(Me("Sales_DGV"),Global.System.Windows.Forms.DataGridView)
            End Get
            Set
                Me("Sales_DGV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Purchase_DGV() As Global.System.Windows.Forms.DataGridView
            Get
                Return CType(Me("Purchase_DGV"),Global.System.Windows.Forms.DataGridView)
            End Get
            Set
                Me("Purchase_DGV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_DGV() As Global.System.Windows.Forms.DataGridView
            Get
                Return CType(Me("Product_DGV"),Global.System.Windows.Forms.DataGridView)
            End Get
            Set
                Me("Product_DGV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Account_DGV() As Global.System.Windows.Forms.DataGridView
            Get
                Return CType(Me("Account_DGV"),Global.System.Windows.Forms.DataGridView)
            End Get
            Set
                Me("Account_DGV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Final_DGV() As Global.System.Windows.Forms.DataGridView
            Get
                Return CType(Me("Final_DGV"),Global.System.Windows.Forms.DataGridView)
            End Get
            Set
                Me("Final_DGV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Profit_DGV() As Global.System.Windows.Forms.DataGridView
            Get
                Return CType(Me("Profit_DGV"),Global.System.Windows.Forms.DataGridView)
            End Get
            Set
                Me("Profit_DGV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Sales_ReportSheet() As String
            Get
                Return CType(Me("Sales_ReportSheet"),String)
            End Get
            Set
                Me("Sales_ReportSheet") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Sales_ReportTitle() As String
            Get
                Return CType(Me("Sales_ReportTitle"),String)
            End Get
            Set
                Me("Sales_ReportTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Purchase_ReportSheet() As String
            Get
                Return CType(Me("Purchase_ReportSheet"),String)
            End Get
            Set
                Me("Purchase_ReportSheet") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Purchase_ReportTitle() As String
            Get
                Return CType(Me("Purchase_ReportTitle"),String)
            End Get
            Set
                Me("Purchase_ReportTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Product_ReportSheet() As String
            Get
                Return CType(Me("Product_ReportSheet"),String)
            End Get
            Set
                Me("Product_ReportSheet") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Product_ReportTitle() As String
            Get
                Return CType(Me("Product_ReportTitle"),String)
            End Get
            Set
                Me("Product_ReportTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Account_ReportSheet() As String
            Get
                Return CType(Me("Account_ReportSheet"),String)
            End Get
            Set
                Me("Account_ReportSheet") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Account_ReportTitle() As String
            Get
                Return CType(Me("Account_ReportTitle"),String)
            End Get
            Set
                Me("Account_ReportTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Final_ReportSheet() As String
            Get
                Return CType(Me("Final_ReportSheet"),String)
            End Get
            Set
                Me("Final_ReportSheet") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Final_ReportTitle() As String
            Get
                Return CType(Me("Final_ReportTitle"),String)
            End Get
            Set
                Me("Final_ReportTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Profit_ReportSheet() As String
            Get
                Return CType(Me("Profit_ReportSheet"),String)
            End Get
            Set
                Me("Profit_ReportSheet") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Profit_ReportTitle() As String
            Get
                Return CType(Me("Profit_ReportTitle"),String)
            End Get
            Set
                Me("Profit_ReportTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("203.0.113.10")>  _
        Public Property OnlineStoreServer() As String
            Get
                Return CType(Me("OnlineStoreServer"),String)
            End Get
            Set
                Me("OnlineStoreServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("203.0.113.10,2179")>  _
        Public Property StoreCatalogServer() As String
            Get
                Return CType(Me("StoreCatalogServer"),String)
            End Get
            Set
                Me("StoreCatalogServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("sa")>  _
        Public Property OnlineStoreUserID() As String
            Get
                Return CType(Me("OnlineStoreUserID"),String)
            End Get
            Set
                Me("OnlineStoreUserID") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<password>")>  _
        Public Property OnlineStorePassword() As String
            Get
                Return CType(Me("OnlineStorePassword"),String)
            End Get
            Set
                Me("OnlineStorePassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("sa")>  _
        Public Property StoreCatalogUserID() As String
            Get
                Return CType(Me("StoreCatalogUserID"),String)
            End Get
            Set
                Me("StoreCatalogUserID") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("YOUR_PASSWORD")>  _
        Public Property StoreCatalogPassword() As String
            Get
                Return CType(Me("StoreCatalogPassword"),String)
            End Get
            Set
                Me("StoreCatalogPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Server=db.example; User Id=YOUR_USER_ID; Password=YOUR_PASSWORD; Database=appdata")>  _
        Public Property MySQLConnectionString() As String
            Get
                Return CType(Me("MySQLConnectionString"),String)
            End Get
            Set
                Me("MySQLConnectionString") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.renrifen.My.MySettings
            Get
                Return Global.renrifen.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
