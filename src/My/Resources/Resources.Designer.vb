Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("EasyQuadaTo.Resources", GetType(Resources).Assembly)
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
        
        Friend ReadOnly Property AccessoRubricaFallito() As String
            Get
                Return ResourceManager.GetString("AccessoRubricaFallito", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aggiornamento() As String
            Get
                Return ResourceManager.GetString("Aggiornamento", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AI00() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AI00", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AI001() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AI001", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AI002() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AI002", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Altro() As String
            Get
                Return ResourceManager.GetString("Altro", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property annulla_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("annulla_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property apri_conf_trasp_gsm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apri_conf_trasp_gsm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property apri_conf_trasp_z() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apri_conf_trasp_z", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property apri_da_easy_gsm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apri_da_easy_gsm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property apri_da_file_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apri_da_file_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property apri_da_z_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apri_da_z_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Attenzione() As String
            Get
                Return ResourceManager.GetString("Attenzione", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Attesa_registrazione() As String
            Get
                Return ResourceManager.GetString("Attesa_registrazione", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Attesa_reset() As String
            Get
                Return ResourceManager.GetString("Attesa_reset", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property avanti3_trasp_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("avanti3_trasp_ok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property avvertimentoRestart() As String
            Get
                Return ResourceManager.GetString("avvertimentoRestart", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property blackout() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("blackout", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property caldaia() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("caldaia", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CambioParModbus() As String
            Get
                Return ResourceManager.GetString("CambioParModbus", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cancello() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cancello", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cancello1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cancello1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cancello2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cancello2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast0() As String
            Get
                Return ResourceManager.GetString("CmdFast0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast1() As String
            Get
                Return ResourceManager.GetString("CmdFast1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast10() As String
            Get
                Return ResourceManager.GetString("CmdFast10", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast11() As String
            Get
                Return ResourceManager.GetString("CmdFast11", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast12() As String
            Get
                Return ResourceManager.GetString("CmdFast12", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast13() As String
            Get
                Return ResourceManager.GetString("CmdFast13", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast14() As String
            Get
                Return ResourceManager.GetString("CmdFast14", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast15() As String
            Get
                Return ResourceManager.GetString("CmdFast15", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast16() As String
            Get
                Return ResourceManager.GetString("CmdFast16", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast17() As String
            Get
                Return ResourceManager.GetString("CmdFast17", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast18() As String
            Get
                Return ResourceManager.GetString("CmdFast18", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast19() As String
            Get
                Return ResourceManager.GetString("CmdFast19", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast2() As String
            Get
                Return ResourceManager.GetString("CmdFast2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast20() As String
            Get
                Return ResourceManager.GetString("CmdFast20", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast21() As String
            Get
                Return ResourceManager.GetString("CmdFast21", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast22() As String
            Get
                Return ResourceManager.GetString("CmdFast22", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast23() As String
            Get
                Return ResourceManager.GetString("CmdFast23", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast24() As String
            Get
                Return ResourceManager.GetString("CmdFast24", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast25() As String
            Get
                Return ResourceManager.GetString("CmdFast25", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast26() As String
            Get
                Return ResourceManager.GetString("CmdFast26", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast27() As String
            Get
                Return ResourceManager.GetString("CmdFast27", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast28() As String
            Get
                Return ResourceManager.GetString("CmdFast28", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast29() As String
            Get
                Return ResourceManager.GetString("CmdFast29", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast3() As String
            Get
                Return ResourceManager.GetString("CmdFast3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast30() As String
            Get
                Return ResourceManager.GetString("CmdFast30", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast31() As String
            Get
                Return ResourceManager.GetString("CmdFast31", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast32() As String
            Get
                Return ResourceManager.GetString("CmdFast32", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast33() As String
            Get
                Return ResourceManager.GetString("CmdFast33", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast34() As String
            Get
                Return ResourceManager.GetString("CmdFast34", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast35() As String
            Get
                Return ResourceManager.GetString("CmdFast35", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast36() As String
            Get
                Return ResourceManager.GetString("CmdFast36", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast37() As String
            Get
                Return ResourceManager.GetString("CmdFast37", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast38() As String
            Get
                Return ResourceManager.GetString("CmdFast38", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast39() As String
            Get
                Return ResourceManager.GetString("CmdFast39", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast4() As String
            Get
                Return ResourceManager.GetString("CmdFast4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast40() As String
            Get
                Return ResourceManager.GetString("CmdFast40", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast41() As String
            Get
                Return ResourceManager.GetString("CmdFast41", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast42() As String
            Get
                Return ResourceManager.GetString("CmdFast42", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast43() As String
            Get
                Return ResourceManager.GetString("CmdFast43", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast44() As String
            Get
                Return ResourceManager.GetString("CmdFast44", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast45() As String
            Get
                Return ResourceManager.GetString("CmdFast45", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast46() As String
            Get
                Return ResourceManager.GetString("CmdFast46", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast47() As String
            Get
                Return ResourceManager.GetString("CmdFast47", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast48() As String
            Get
                Return ResourceManager.GetString("CmdFast48", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast49() As String
            Get
                Return ResourceManager.GetString("CmdFast49", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast5() As String
            Get
                Return ResourceManager.GetString("CmdFast5", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast50() As String
            Get
                Return ResourceManager.GetString("CmdFast50", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast51() As String
            Get
                Return ResourceManager.GetString("CmdFast51", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast52() As String
            Get
                Return ResourceManager.GetString("CmdFast52", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast53() As String
            Get
                Return ResourceManager.GetString("CmdFast53", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast54() As String
            Get
                Return ResourceManager.GetString("CmdFast54", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast55() As String
            Get
                Return ResourceManager.GetString("CmdFast55", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast6() As String
            Get
                Return ResourceManager.GetString("CmdFast6", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast7() As String
            Get
                Return ResourceManager.GetString("CmdFast7", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast8() As String
            Get
                Return ResourceManager.GetString("CmdFast8", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CmdFast9() As String
            Get
                Return ResourceManager.GetString("CmdFast9", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property collegamento_Z_new() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("collegamento_Z_new", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property connessione_easy_gsm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("connessione_easy_gsm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property connessione_easy_gsm2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("connessione_easy_gsm2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property connessione_easy_gsm3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("connessione_easy_gsm3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ConnessoaZ() As String
            Get
                Return ResourceManager.GetString("ConnessoaZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Corrente() As String
            Get
                Return ResourceManager.GetString("Corrente", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Default_ini_antifurto() As String
            Get
                Return ResourceManager.GetString("Default_ini_antifurto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Default_ini_avanzata() As String
            Get
                Return ResourceManager.GetString("Default_ini_avanzata", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Default_ini_blackout() As String
            Get
                Return ResourceManager.GetString("Default_ini_blackout", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Default_ini_boiler() As String
            Get
                Return ResourceManager.GetString("Default_ini_boiler", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Default_ini_gate() As String
            Get
                Return ResourceManager.GetString("Default_ini_gate", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Default_ini_solare() As String
            Get
                Return ResourceManager.GetString("Default_ini_solare", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Default_ini_timers() As String
            Get
                Return ResourceManager.GetString("Default_ini_timers", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Default_ini_vending() As String
            Get
                Return ResourceManager.GetString("Default_ini_vending", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dip_generic_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dip_generic_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dip_generic_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dip_generic_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dip_switch_10_0000000000_new() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dip_switch_10_0000000000_new", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Easyrelay() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Easyrelay", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ErrLoadFile() As String
            Get
                Return ResourceManager.GetString("ErrLoadFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrLoadFileDef() As String
            Get
                Return ResourceManager.GetString("ErrLoadFileDef", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrLoadFileNotValid() As String
            Get
                Return ResourceManager.GetString("ErrLoadFileNotValid", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errore() As String
            Get
                Return ResourceManager.GetString("Errore", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrSaveFile() As String
            Get
                Return ResourceManager.GetString("ErrSaveFile", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Fast_SMS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fast_SMS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Fast0() As String
            Get
                Return ResourceManager.GetString("Fast0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fast1() As String
            Get
                Return ResourceManager.GetString("Fast1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fast2() As String
            Get
                Return ResourceManager.GetString("Fast2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fast3() As String
            Get
                Return ResourceManager.GetString("Fast3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fast4() As String
            Get
                Return ResourceManager.GetString("Fast4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fast5() As String
            Get
                Return ResourceManager.GetString("Fast5", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fast6() As String
            Get
                Return ResourceManager.GetString("Fast6", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fast7() As String
            Get
                Return ResourceManager.GetString("Fast7", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property FinePrg() As String
            Get
                Return ResourceManager.GetString("FinePrg", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property furto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("furto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property FW2138() As String
            Get
                Return ResourceManager.GetString("FW2138", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property FWAssente() As String
            Get
                Return ResourceManager.GetString("FWAssente", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property help_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("help_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property HelpFile() As String
            Get
                Return ResourceManager.GetString("HelpFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HelpNonAperto() As String
            Get
                Return ResourceManager.GetString("HelpNonAperto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HexFail() As String
            Get
                Return ResourceManager.GetString("HexFail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HexSuccess() As String
            Get
                Return ResourceManager.GetString("HexSuccess", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property home() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("home", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ImpInvioSMSoRing() As String
            Get
                Return ResourceManager.GetString("ImpInvioSMSoRing", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ImportWarn() As String
            Get
                Return ResourceManager.GetString("ImportWarn", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property impostaAddrModbus1() As String
            Get
                Return ResourceManager.GetString("impostaAddrModbus1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property IN_Aperto() As String
            Get
                Return ResourceManager.GetString("IN_Aperto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property IN_Chiuso() As String
            Get
                Return ResourceManager.GetString("IN_Chiuso", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property indietro3_trasp_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("indietro3_trasp_ok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property InsertSim() As String
            Get
                Return ResourceManager.GetString("InsertSim", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property invia_a_Easy_GSM_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_a_Easy_GSM_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property invia_a_z_multipli_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_a_z_multipli_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property invia_a_Z_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_a_Z_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property led_acceso() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("led_acceso", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property led_spento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("led_spento", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property libera() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("libera", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Lista_comandi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Lista_comandi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Logo_QuadaTo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Logo_QuadaTo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Logo_QuadaTo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Logo_QuadaTo1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Messaggio() As String
            Get
                Return ResourceManager.GetString("Messaggio", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property modifica() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("modifica", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property modifica_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("modifica_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property modulo_z_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("modulo_z_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Quadato() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Quadato", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Quadato1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Quadato1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property new_conf_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("new_conf_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property no_sim() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("no_sim", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property NoFirmware() As String
            Get
                Return ResourceManager.GetString("NoFirmware", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NoGsm() As String
            Get
                Return ResourceManager.GetString("NoGsm", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NonConnessoaZ() As String
            Get
                Return ResourceManager.GetString("NonConnessoaZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NonTrovatoZ() As String
            Get
                Return ResourceManager.GetString("NonTrovatoZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property noRubricaOffline() As String
            Get
                Return ResourceManager.GetString("noRubricaOffline", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nosim() As String
            Get
                Return ResourceManager.GetString("Nosim", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property nuovaVersione() As String
            Get
                Return ResourceManager.GetString("nuovaVersione", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property offline_trasp_Easy_Gsm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("offline_trasp_Easy_Gsm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property offline_trasp_Z() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("offline_trasp_Z", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property OK() As String
            Get
                Return ResourceManager.GetString("OK", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ok_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ok_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property OldFirmware() As String
            Get
                Return ResourceManager.GetString("OldFirmware", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OperazioneEseguita() As String
            Get
                Return ResourceManager.GetString("OperazioneEseguita", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OUT_Aperto() As String
            Get
                Return ResourceManager.GetString("OUT_Aperto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OUT_Chiuso() As String
            Get
                Return ResourceManager.GetString("OUT_Chiuso", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pannello() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pannello", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PinError() As String
            Get
                Return ResourceManager.GetString("PinError", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("print", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property prova_conf_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prova_conf_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ReadErr() As String
            Get
                Return ResourceManager.GetString("ReadErr", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ReadOk() As String
            Get
                Return ResourceManager.GetString("ReadOk", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property report() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("report", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property report_pdf_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("report_pdf_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property reset() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reset", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ResetCountErr() As String
            Get
                Return ResourceManager.GetString("ResetCountErr", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ResetCountOk() As String
            Get
                Return ResourceManager.GetString("ResetCountOk", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ricerca() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ricerca", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ricerca_auto_trasp_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ricerca_auto_trasp_ok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ricerca_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ricerca_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rpcmds() As String
            Get
                Return ResourceManager.GetString("rpcmds", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpCostoZero() As String
            Get
                Return ResourceManager.GetString("rpCostoZero", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpPsw() As String
            Get
                Return ResourceManager.GetString("rpPsw", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSMScmds() As String
            Get
                Return ResourceManager.GetString("rpSMScmds", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSMScomandiC1() As String
            Get
                Return ResourceManager.GetString("rpSMScomandiC1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSMScomandiC2() As String
            Get
                Return ResourceManager.GetString("rpSMScomandiC2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSMScomandiC3() As String
            Get
                Return ResourceManager.GetString("rpSMScomandiC3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSMScomandiC4() As String
            Get
                Return ResourceManager.GetString("rpSMScomandiC4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSMSdescrs() As String
            Get
                Return ResourceManager.GetString("rpSMSdescrs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSMSexamples() As String
            Get
                Return ResourceManager.GetString("rpSMSexamples", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSMSparams() As String
            Get
                Return ResourceManager.GetString("rpSMSparams", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpTitleSMScomandi() As String
            Get
                Return ResourceManager.GetString("rpTitleSMScomandi", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpTitleSMSfast() As String
            Get
                Return ResourceManager.GetString("rpTitleSMSfast", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpTokens() As String
            Get
                Return ResourceManager.GetString("rpTokens", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rubricaAggiornata() As String
            Get
                Return ResourceManager.GetString("rubricaAggiornata", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property RubricaCancellata() As String
            Get
                Return ResourceManager.GetString("RubricaCancellata", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property RubricaExportFail() As String
            Get
                Return ResourceManager.GetString("RubricaExportFail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property RubricaExportSuccess() As String
            Get
                Return ResourceManager.GetString("RubricaExportSuccess", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property RubricaImportFail() As String
            Get
                Return ResourceManager.GetString("RubricaImportFail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property RubricaImportSuccess() As String
            Get
                Return ResourceManager.GetString("RubricaImportSuccess", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property RubricaPiena() As String
            Get
                Return ResourceManager.GetString("RubricaPiena", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property salva_su_file_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("salva_su_file_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SelExportFile() As String
            Get
                Return ResourceManager.GetString("SelExportFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelImportFile() As String
            Get
                Return ResourceManager.GetString("SelImportFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelLoadFile() As String
            Get
                Return ResourceManager.GetString("SelLoadFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelPDFSaveFile() As String
            Get
                Return ResourceManager.GetString("SelPDFSaveFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelSaveFile() As String
            Get
                Return ResourceManager.GetString("SelSaveFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SendErr() As String
            Get
                Return ResourceManager.GetString("SendErr", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SendOk() As String
            Get
                Return ResourceManager.GetString("SendOk", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DRATEFEN_R() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DRATEFEN_R", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sfondo_Easy_New2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sfondo_Easy_New2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_new_dratefen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_new_dratefen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_pulsanti() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_pulsanti", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_dratefen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_dratefen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property StConnesso() As String
            Get
                Return ResourceManager.GetString("StConnesso", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StNonConnesso() As String
            Get
                Return ResourceManager.GetString("StNonConnesso", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property stop_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stop_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Tensione() As String
            Get
                Return ResourceManager.GetString("Tensione", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property timer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("timer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property torna_menu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("torna_menu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property TrovatoZ() As String
            Get
                Return ResourceManager.GetString("TrovatoZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property UpdateFail() As String
            Get
                Return ResourceManager.GetString("UpdateFail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property UpdateOk() As String
            Get
                Return ResourceManager.GetString("UpdateOk", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property UpdateWarn() As String
            Get
                Return ResourceManager.GetString("UpdateWarn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property uscite() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uscite", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property uscite2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uscite2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property versioneAggiornata() As String
            Get
                Return ResourceManager.GetString("versioneAggiornata", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property versioneNonImpostata() As String
            Get
                Return ResourceManager.GetString("versioneNonImpostata", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property versioneNonLetta() As String
            Get
                Return ResourceManager.GetString("versioneNonLetta", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property vmachine() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vmachine", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property WorkDir() As String
            Get
                Return ResourceManager.GetString("WorkDir", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
