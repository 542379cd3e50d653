Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SOLTEDOR.Resources", GetType(Resources).Assembly)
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
        
        Friend ReadOnly Property arrow_large_left() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrow_large_left", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property arrow_large_right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrow_large_right", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to AutoCAL.
        '''</summary>
        Friend ReadOnly Property AutoCAL() As String
            Get
                Return ResourceManager.GetString("AutoCAL", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to B.
        '''</summary>
        Friend ReadOnly Property B() As String
            Get
                Return ResourceManager.GetString("B", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to B_Lock.
        '''</summary>
        Friend ReadOnly Property B_Lock() As String
            Get
                Return ResourceManager.GetString("B_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to BWgoal.
        '''</summary>
        Friend ReadOnly Property BWgoal() As String
            Get
                Return ResourceManager.GetString("BWgoal", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property calculator() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calculator", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property camera() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("camera", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to CiNF.
        '''</summary>
        Friend ReadOnly Property CiNF() As String
            Get
                Return ResourceManager.GetString("CiNF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property compute() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("compute", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to CP.
        '''</summary>
        Friend ReadOnly Property CP() As String
            Get
                Return ResourceManager.GetString("CP", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to CpNF.
        '''</summary>
        Friend ReadOnly Property CpNF() As String
            Get
                Return ResourceManager.GetString("CpNF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property design() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("design", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property disk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("disk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to EnAlerts.
        '''</summary>
        Friend ReadOnly Property EnAlerts() As String
            Get
                Return ResourceManager.GetString("EnAlerts", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to F0Lm461.
        '''</summary>
        Friend ReadOnly Property F0Lm461() As String
            Get
                Return ResourceManager.GetString("F0Lm461", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to F0Lm462.
        '''</summary>
        Friend ReadOnly Property F0Lm462() As String
            Get
                Return ResourceManager.GetString("F0Lm462", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to F0Lm463.
        '''</summary>
        Friend ReadOnly Property F0Lm463() As String
            Get
                Return ResourceManager.GetString("F0Lm463", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to F0Lm464.
        '''</summary>
        Friend ReadOnly Property F0Lm464() As String
            Get
                Return ResourceManager.GetString("F0Lm464", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FILT.
        '''</summary>
        Friend ReadOnly Property FILT() As String
            Get
                Return ResourceManager.GetString("FILT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FILT_Lock.
        '''</summary>
        Friend ReadOnly Property FILT_Lock() As String
            Get
                Return ResourceManager.GetString("FILT_Lock", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property filter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filter", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmax45.
        '''</summary>
        Friend ReadOnly Property Fmax45() As String
            Get
                Return ResourceManager.GetString("Fmax45", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmax461.
        '''</summary>
        Friend ReadOnly Property Fmax461() As String
            Get
                Return ResourceManager.GetString("Fmax461", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmax462.
        '''</summary>
        Friend ReadOnly Property Fmax462() As String
            Get
                Return ResourceManager.GetString("Fmax462", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmax463.
        '''</summary>
        Friend ReadOnly Property Fmax463() As String
            Get
                Return ResourceManager.GetString("Fmax463", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmax464.
        '''</summary>
        Friend ReadOnly Property Fmax464() As String
            Get
                Return ResourceManager.GetString("Fmax464", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmin45.
        '''</summary>
        Friend ReadOnly Property Fmin45() As String
            Get
                Return ResourceManager.GetString("Fmin45", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmin461.
        '''</summary>
        Friend ReadOnly Property Fmin461() As String
            Get
                Return ResourceManager.GetString("Fmin461", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmin462.
        '''</summary>
        Friend ReadOnly Property Fmin462() As String
            Get
                Return ResourceManager.GetString("Fmin462", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmin463.
        '''</summary>
        Friend ReadOnly Property Fmin463() As String
            Get
                Return ResourceManager.GetString("Fmin463", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmin464.
        '''</summary>
        Friend ReadOnly Property Fmin464() As String
            Get
                Return ResourceManager.GetString("Fmin464", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Foff45.
        '''</summary>
        Friend ReadOnly Property Foff45() As String
            Get
                Return ResourceManager.GetString("Foff45", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Foff461.
        '''</summary>
        Friend ReadOnly Property Foff461() As String
            Get
                Return ResourceManager.GetString("Foff461", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Foff462.
        '''</summary>
        Friend ReadOnly Property Foff462() As String
            Get
                Return ResourceManager.GetString("Foff462", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Foff463.
        '''</summary>
        Friend ReadOnly Property Foff463() As String
            Get
                Return ResourceManager.GetString("Foff463", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Foff464.
        '''</summary>
        Friend ReadOnly Property Foff464() As String
            Get
                Return ResourceManager.GetString("Foff464", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property folder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("folder", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FpfdMax.
        '''</summary>
        Friend ReadOnly Property FpfdMax() As String
            Get
                Return ResourceManager.GetString("FpfdMax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FpfdMin.
        '''</summary>
        Friend ReadOnly Property FpfdMin() As String
            Get
                Return ResourceManager.GetString("FpfdMin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fref.
        '''</summary>
        Friend ReadOnly Property Fref() As String
            Get
                Return ResourceManager.GetString("Fref", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FrefMax.
        '''</summary>
        Friend ReadOnly Property FrefMax() As String
            Get
                Return ResourceManager.GetString("FrefMax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FrefMin.
        '''</summary>
        Friend ReadOnly Property FrefMin() As String
            Get
                Return ResourceManager.GetString("FrefMin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FrefSys.
        '''</summary>
        Friend ReadOnly Property FrefSys() As String
            Get
                Return ResourceManager.GetString("FrefSys", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Frf.
        '''</summary>
        Friend ReadOnly Property Frf() As String
            Get
                Return ResourceManager.GetString("Frf", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FrfMax.
        '''</summary>
        Friend ReadOnly Property FrfMax() As String
            Get
                Return ResourceManager.GetString("FrfMax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FrfMin.
        '''</summary>
        Friend ReadOnly Property FrfMin() As String
            Get
                Return ResourceManager.GetString("FrfMin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fstep.
        '''</summary>
        Friend ReadOnly Property Fstep() As String
            Get
                Return ResourceManager.GetString("Fstep", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fvco1f45.
        '''</summary>
        Friend ReadOnly Property Fvco1f45() As String
            Get
                Return ResourceManager.GetString("Fvco1f45", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fvco1f461.
        '''</summary>
        Friend ReadOnly Property Fvco1f461() As String
            Get
                Return ResourceManager.GetString("Fvco1f461", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fvco1f462.
        '''</summary>
        Friend ReadOnly Property Fvco1f462() As String
            Get
                Return ResourceManager.GetString("Fvco1f462", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fvco1f463.
        '''</summary>
        Friend ReadOnly Property Fvco1f463() As String
            Get
                Return ResourceManager.GetString("Fvco1f463", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fvco1f464.
        '''</summary>
        Friend ReadOnly Property Fvco1f464() As String
            Get
                Return ResourceManager.GetString("Fvco1f464", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FvcoMax.
        '''</summary>
        Friend ReadOnly Property FvcoMax() As String
            Get
                Return ResourceManager.GetString("FvcoMax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FvcoMin.
        '''</summary>
        Friend ReadOnly Property FvcoMin() As String
            Get
                Return ResourceManager.GetString("FvcoMin", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property graph_trace() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("graph_trace", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphLogX.
        '''</summary>
        Friend ReadOnly Property GraphLogX() As String
            Get
                Return ResourceManager.GetString("GraphLogX", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphPoints.
        '''</summary>
        Friend ReadOnly Property GraphPoints() As String
            Get
                Return ResourceManager.GetString("GraphPoints", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphStart.
        '''</summary>
        Friend ReadOnly Property GraphStart() As String
            Get
                Return ResourceManager.GetString("GraphStart", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphStop.
        '''</summary>
        Friend ReadOnly Property GraphStop() As String
            Get
                Return ResourceManager.GetString("GraphStop", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphYAuto.
        '''</summary>
        Friend ReadOnly Property GraphYAuto() As String
            Get
                Return ResourceManager.GetString("GraphYAuto", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphYDivisions.
        '''</summary>
        Friend ReadOnly Property GraphYDivisions() As String
            Get
                Return ResourceManager.GetString("GraphYDivisions", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphYMax.
        '''</summary>
        Friend ReadOnly Property GraphYMax() As String
            Get
                Return ResourceManager.GetString("GraphYMax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphYMin.
        '''</summary>
        Friend ReadOnly Property GraphYMin() As String
            Get
                Return ResourceManager.GetString("GraphYMin", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("help", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property information() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("information", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMax45.
        '''</summary>
        Friend ReadOnly Property KvcoMax45() As String
            Get
                Return ResourceManager.GetString("KvcoMax45", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMax461.
        '''</summary>
        Friend ReadOnly Property KvcoMax461() As String
            Get
                Return ResourceManager.GetString("KvcoMax461", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMax462.
        '''</summary>
        Friend ReadOnly Property KvcoMax462() As String
            Get
                Return ResourceManager.GetString("KvcoMax462", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMax463.
        '''</summary>
        Friend ReadOnly Property KvcoMax463() As String
            Get
                Return ResourceManager.GetString("KvcoMax463", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMax464.
        '''</summary>
        Friend ReadOnly Property KvcoMax464() As String
            Get
                Return ResourceManager.GetString("KvcoMax464", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMin45.
        '''</summary>
        Friend ReadOnly Property KvcoMin45() As String
            Get
                Return ResourceManager.GetString("KvcoMin45", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMin461.
        '''</summary>
        Friend ReadOnly Property KvcoMin461() As String
            Get
                Return ResourceManager.GetString("KvcoMin461", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMin462.
        '''</summary>
        Friend ReadOnly Property KvcoMin462() As String
            Get
                Return ResourceManager.GetString("KvcoMin462", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMin463.
        '''</summary>
        Friend ReadOnly Property KvcoMin463() As String
            Get
                Return ResourceManager.GetString("KvcoMin463", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMin464.
        '''</summary>
        Friend ReadOnly Property KvcoMin464() As String
            Get
                Return ResourceManager.GetString("KvcoMin464", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property linear() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("linear", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LinearLogo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LinearLogo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LKWIN.
        '''</summary>
        Friend ReadOnly Property LKWIN() As String
            Get
                Return ResourceManager.GetString("LKWIN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LKWIN_Lock.
        '''</summary>
        Friend ReadOnly Property LKWIN_Lock() As String
            Get
                Return ResourceManager.GetString("LKWIN_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Lm45.
        '''</summary>
        Friend ReadOnly Property Lm45() As String
            Get
                Return ResourceManager.GetString("Lm45", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Lm461.
        '''</summary>
        Friend ReadOnly Property Lm461() As String
            Get
                Return ResourceManager.GetString("Lm461", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Lm462.
        '''</summary>
        Friend ReadOnly Property Lm462() As String
            Get
                Return ResourceManager.GetString("Lm462", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Lm463.
        '''</summary>
        Friend ReadOnly Property Lm463() As String
            Get
                Return ResourceManager.GetString("Lm463", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Lm464.
        '''</summary>
        Friend ReadOnly Property Lm464() As String
            Get
                Return ResourceManager.GetString("Lm464", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloor45.
        '''</summary>
        Friend ReadOnly Property LmFloor45() As String
            Get
                Return ResourceManager.GetString("LmFloor45", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloor461.
        '''</summary>
        Friend ReadOnly Property LmFloor461() As String
            Get
                Return ResourceManager.GetString("LmFloor461", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloor462.
        '''</summary>
        Friend ReadOnly Property LmFloor462() As String
            Get
                Return ResourceManager.GetString("LmFloor462", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloor463.
        '''</summary>
        Friend ReadOnly Property LmFloor463() As String
            Get
                Return ResourceManager.GetString("LmFloor463", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloor464.
        '''</summary>
        Friend ReadOnly Property LmFloor464() As String
            Get
                Return ResourceManager.GetString("LmFloor464", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloorOD1.
        '''</summary>
        Friend ReadOnly Property LmFloorOD1() As String
            Get
                Return ResourceManager.GetString("LmFloorOD1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloorOD2.
        '''</summary>
        Friend ReadOnly Property LmFloorOD2() As String
            Get
                Return ResourceManager.GetString("LmFloorOD2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloorOD3.
        '''</summary>
        Friend ReadOnly Property LmFloorOD3() As String
            Get
                Return ResourceManager.GetString("LmFloorOD3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloorOD4.
        '''</summary>
        Friend ReadOnly Property LmFloorOD4() As String
            Get
                Return ResourceManager.GetString("LmFloorOD4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloorOD5.
        '''</summary>
        Friend ReadOnly Property LmFloorOD5() As String
            Get
                Return ResourceManager.GetString("LmFloorOD5", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloorOD6.
        '''</summary>
        Friend ReadOnly Property LmFloorOD6() As String
            Get
                Return ResourceManager.GetString("LmFloorOD6", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmNorm.
        '''</summary>
        Friend ReadOnly Property LmNorm() As String
            Get
                Return ResourceManager.GetString("LmNorm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmNorm1f.
        '''</summary>
        Friend ReadOnly Property LmNorm1f() As String
            Get
                Return ResourceManager.GetString("LmNorm1f", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LoopFact.
        '''</summary>
        Friend ReadOnly Property LoopFact() As String
            Get
                Return ResourceManager.GetString("LoopFact", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property obderen6945_back() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("obderen6945_back", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property soltedor_back() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("soltedor_back", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to MAXPART.
        '''</summary>
        Friend ReadOnly Property MAXPART() As String
            Get
                Return ResourceManager.GetString("MAXPART", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to N.
        '''</summary>
        Friend ReadOnly Property N() As String
            Get
                Return ResourceManager.GetString("N", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to N_Lock.
        '''</summary>
        Friend ReadOnly Property N_Lock() As String
            Get
                Return ResourceManager.GetString("N_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Nmax.
        '''</summary>
        Friend ReadOnly Property Nmax() As String
            Get
                Return ResourceManager.GetString("Nmax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Nmin.
        '''</summary>
        Friend ReadOnly Property Nmin() As String
            Get
                Return ResourceManager.GetString("Nmin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to O.
        '''</summary>
        Friend ReadOnly Property O() As String
            Get
                Return ResourceManager.GetString("O", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to O_Lock.
        '''</summary>
        Friend ReadOnly Property O_Lock() As String
            Get
                Return ResourceManager.GetString("O_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to PART.
        '''</summary>
        Friend ReadOnly Property PART() As String
            Get
                Return ResourceManager.GetString("PART", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property picture() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("picture", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property printer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("printer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to R.
        '''</summary>
        Friend ReadOnly Property R() As String
            Get
                Return ResourceManager.GetString("R", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to R_Lock.
        '''</summary>
        Friend ReadOnly Property R_Lock() As String
            Get
                Return ResourceManager.GetString("R_Lock", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property read_chip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("read_chip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to RecBW.
        '''</summary>
        Friend ReadOnly Property RecBW() As String
            Get
                Return ResourceManager.GetString("RecBW", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ref1F.
        '''</summary>
        Friend ReadOnly Property Ref1F() As String
            Get
                Return ResourceManager.GetString("Ref1F", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to RefFOff.
        '''</summary>
        Friend ReadOnly Property RefFOff() As String
            Get
                Return ResourceManager.GetString("RefFOff", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to RefLM.
        '''</summary>
        Friend ReadOnly Property RefLM() As String
            Get
                Return ResourceManager.GetString("RefLM", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to RefLMFloor.
        '''</summary>
        Friend ReadOnly Property RefLMFloor() As String
            Get
                Return ResourceManager.GetString("RefLMFloor", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Rmax.
        '''</summary>
        Friend ReadOnly Property Rmax() As String
            Get
                Return ResourceManager.GetString("Rmax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Rmin.
        '''</summary>
        Friend ReadOnly Property Rmin() As String
            Get
                Return ResourceManager.GetString("Rmin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to RzOhms.
        '''</summary>
        Friend ReadOnly Property RzOhms() As String
            Get
                Return ResourceManager.GetString("RzOhms", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property shape_ungroup() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shape_ungroup", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property status_chip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("status_chip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property wand() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wand", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property write_chip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("write_chip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
