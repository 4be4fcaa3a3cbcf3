Option Strict On
Option Explicit On


<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Class ProjectResources

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    Friend Sub New()
    End Sub

    '<summary>
    '  Returns the cached ResourceManager instance used by this class.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("FR9000.ProjectResources", GetType(ProjectResources).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property

    '<summary>
    '  Overrides the current thread's CurrentUICulture property for all
    '  resource lookups using this strongly typed resource class.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property

    Friend Shared ReadOnly Property str1() As String
        Get
            Return ResourceManager.GetString("str1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str100() As String
        Get
            Return ResourceManager.GetString("str100", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1000() As String
        Get
            Return ResourceManager.GetString("str1000", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10001() As String
        Get
            Return ResourceManager.GetString("str10001", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10002() As String
        Get
            Return ResourceManager.GetString("str10002", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10003() As String
        Get
            Return ResourceManager.GetString("str10003", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10004() As String
        Get
            Return ResourceManager.GetString("str10004", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10005() As String
        Get
            Return ResourceManager.GetString("str10005", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10006() As String
        Get
            Return ResourceManager.GetString("str10006", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10007() As String
        Get
            Return ResourceManager.GetString("str10007", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10008() As String
        Get
            Return ResourceManager.GetString("str10008", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10009() As String
        Get
            Return ResourceManager.GetString("str10009", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1001() As String
        Get
            Return ResourceManager.GetString("str1001", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10010() As String
        Get
            Return ResourceManager.GetString("str10010", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10011() As String
        Get
            Return ResourceManager.GetString("str10011", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10012() As String
        Get
            Return ResourceManager.GetString("str10012", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10013() As String
        Get
            Return ResourceManager.GetString("str10013", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10014() As String
        Get
            Return ResourceManager.GetString("str10014", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10015() As String
        Get
            Return ResourceManager.GetString("str10015", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10016() As String
        Get
            Return ResourceManager.GetString("str10016", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10017() As String
        Get
            Return ResourceManager.GetString("str10017", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10018() As String
        Get
            Return ResourceManager.GetString("str10018", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10019() As String
        Get
            Return ResourceManager.GetString("str10019", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1002() As String
        Get
            Return ResourceManager.GetString("str1002", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10020() As String
        Get
            Return ResourceManager.GetString("str10020", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10021() As String
        Get
            Return ResourceManager.GetString("str10021", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10022() As String
        Get
            Return ResourceManager.GetString("str10022", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10023() As String
        Get
            Return ResourceManager.GetString("str10023", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10024() As String
        Get
            Return ResourceManager.GetString("str10024", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10025() As String
        Get
            Return ResourceManager.GetString("str10025", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10026() As String
        Get
            Return ResourceManager.GetString("str10026", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10027() As String
        Get
            Return ResourceManager.GetString("str10027", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10028() As String
        Get
            Return ResourceManager.GetString("str10028", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10029() As String
        Get
            Return ResourceManager.GetString("str10029", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1003() As String
        Get
            Return ResourceManager.GetString("str1003", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10030() As String
        Get
            Return ResourceManager.GetString("str10030", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10031() As String
        Get
            Return ResourceManager.GetString("str10031", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10032() As String
        Get
            Return ResourceManager.GetString("str10032", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10033() As String
        Get
            Return ResourceManager.GetString("str10033", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10034() As String
        Get
            Return ResourceManager.GetString("str10034", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10035() As String
        Get
            Return ResourceManager.GetString("str10035", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10036() As String
        Get
            Return ResourceManager.GetString("str10036", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10037() As String
        Get
            Return ResourceManager.GetString("str10037", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10038() As String
        Get
            Return ResourceManager.GetString("str10038", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10039() As String
        Get
            Return ResourceManager.GetString("str10039", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1004() As String
        Get
            Return ResourceManager.GetString("str1004", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10040() As String
        Get
            Return ResourceManager.GetString("str10040", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10041() As String
        Get
            Return ResourceManager.GetString("str10041", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10042() As String
        Get
            Return ResourceManager.GetString("str10042", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10043() As String
        Get
            Return ResourceManager.GetString("str10043", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10044() As String
        Get
            Return ResourceManager.GetString("str10044", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10045() As String
        Get
            Return ResourceManager.GetString("str10045", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10046() As String
        Get
            Return ResourceManager.GetString("str10046", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10047() As String
        Get
            Return ResourceManager.GetString("str10047", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10048() As String
        Get
            Return ResourceManager.GetString("str10048", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10049() As String
        Get
            Return ResourceManager.GetString("str10049", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1005() As String
        Get
            Return ResourceManager.GetString("str1005", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10050() As String
        Get
            Return ResourceManager.GetString("str10050", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10051() As String
        Get
            Return ResourceManager.GetString("str10051", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10052() As String
        Get
            Return ResourceManager.GetString("str10052", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10053() As String
        Get
            Return ResourceManager.GetString("str10053", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10054() As String
        Get
            Return ResourceManager.GetString("str10054", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10055() As String
        Get
            Return ResourceManager.GetString("str10055", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10056() As String
        Get
            Return ResourceManager.GetString("str10056", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10057() As String
        Get
            Return ResourceManager.GetString("str10057", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10058() As String
        Get
            Return ResourceManager.GetString("str10058", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10059() As String
        Get
            Return ResourceManager.GetString("str10059", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1006() As String
        Get
            Return ResourceManager.GetString("str1006", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10060() As String
        Get
            Return ResourceManager.GetString("str10060", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10061() As String
        Get
            Return ResourceManager.GetString("str10061", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10062() As String
        Get
            Return ResourceManager.GetString("str10062", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10063() As String
        Get
            Return ResourceManager.GetString("str10063", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10064() As String
        Get
            Return ResourceManager.GetString("str10064", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10065() As String
        Get
            Return ResourceManager.GetString("str10065", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10066() As String
        Get
            Return ResourceManager.GetString("str10066", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10067() As String
        Get
            Return ResourceManager.GetString("str10067", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10068() As String
        Get
            Return ResourceManager.GetString("str10068", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10069() As String
        Get
            Return ResourceManager.GetString("str10069", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1007() As String
        Get
            Return ResourceManager.GetString("str1007", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10070() As String
        Get
            Return ResourceManager.GetString("str10070", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10071() As String
        Get
            Return ResourceManager.GetString("str10071", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10072() As String
        Get
            Return ResourceManager.GetString("str10072", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10073() As String
        Get
            Return ResourceManager.GetString("str10073", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10074() As String
        Get
            Return ResourceManager.GetString("str10074", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10075() As String
        Get
            Return ResourceManager.GetString("str10075", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10076() As String
        Get
            Return ResourceManager.GetString("str10076", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10077() As String
        Get
            Return ResourceManager.GetString("str10077", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10078() As String
        Get
            Return ResourceManager.GetString("str10078", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10079() As String
        Get
            Return ResourceManager.GetString("str10079", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1008() As String
        Get
            Return ResourceManager.GetString("str1008", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10080() As String
        Get
            Return ResourceManager.GetString("str10080", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10081() As String
        Get
            Return ResourceManager.GetString("str10081", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10082() As String
        Get
            Return ResourceManager.GetString("str10082", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10083() As String
        Get
            Return ResourceManager.GetString("str10083", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1009() As String
        Get
            Return ResourceManager.GetString("str1009", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10090() As String
        Get
            Return ResourceManager.GetString("str10090", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10091() As String
        Get
            Return ResourceManager.GetString("str10091", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10092() As String
        Get
            Return ResourceManager.GetString("str10092", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10093() As String
        Get
            Return ResourceManager.GetString("str10093", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10094() As String
        Get
            Return ResourceManager.GetString("str10094", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str101() As String
        Get
            Return ResourceManager.GetString("str101", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1010() As String
        Get
            Return ResourceManager.GetString("str1010", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str10100() As String
        Get
            Return ResourceManager.GetString("str10100", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1011() As String
        Get
            Return ResourceManager.GetString("str1011", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1012() As String
        Get
            Return ResourceManager.GetString("str1012", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1013() As String
        Get
            Return ResourceManager.GetString("str1013", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str102() As String
        Get
            Return ResourceManager.GetString("str102", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str103() As String
        Get
            Return ResourceManager.GetString("str103", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str104() As String
        Get
            Return ResourceManager.GetString("str104", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str105() As String
        Get
            Return ResourceManager.GetString("str105", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str106() As String
        Get
            Return ResourceManager.GetString("str106", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1060() As String
        Get
            Return ResourceManager.GetString("str1060", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str107() As String
        Get
            Return ResourceManager.GetString("str107", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1070() As String
        Get
            Return ResourceManager.GetString("str1070", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1071() As String
        Get
            Return ResourceManager.GetString("str1071", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1072() As String
        Get
            Return ResourceManager.GetString("str1072", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1073() As String
        Get
            Return ResourceManager.GetString("str1073", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1074() As String
        Get
            Return ResourceManager.GetString("str1074", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1075() As String
        Get
            Return ResourceManager.GetString("str1075", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1080() As String
        Get
            Return ResourceManager.GetString("str1080", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1090() As String
        Get
            Return ResourceManager.GetString("str1090", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1091() As String
        Get
            Return ResourceManager.GetString("str1091", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1092() As String
        Get
            Return ResourceManager.GetString("str1092", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1093() As String
        Get
            Return ResourceManager.GetString("str1093", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1094() As String
        Get
            Return ResourceManager.GetString("str1094", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1095() As String
        Get
            Return ResourceManager.GetString("str1095", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1096() As String
        Get
            Return ResourceManager.GetString("str1096", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1100() As String
        Get
            Return ResourceManager.GetString("str1100", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1101() As String
        Get
            Return ResourceManager.GetString("str1101", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1102() As String
        Get
            Return ResourceManager.GetString("str1102", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1103() As String
        Get
            Return ResourceManager.GetString("str1103", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1104() As String
        Get
            Return ResourceManager.GetString("str1104", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1105() As String
        Get
            Return ResourceManager.GetString("str1105", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1106() As String
        Get
            Return ResourceManager.GetString("str1106", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1107() As String
        Get
            Return ResourceManager.GetString("str1107", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1108() As String
        Get
            Return ResourceManager.GetString("str1108", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1200() As String
        Get
            Return ResourceManager.GetString("str1200", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1300() As String
        Get
            Return ResourceManager.GetString("str1300", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1400() As String
        Get
            Return ResourceManager.GetString("str1400", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1401() As String
        Get
            Return ResourceManager.GetString("str1401", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1402() As String
        Get
            Return ResourceManager.GetString("str1402", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1403() As String
        Get
            Return ResourceManager.GetString("str1403", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str1404() As String
        Get
            Return ResourceManager.GetString("str1404", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str160() As String
        Get
            Return ResourceManager.GetString("str160", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str161() As String
        Get
            Return ResourceManager.GetString("str161", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str170() As String
        Get
            Return ResourceManager.GetString("str170", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str171() As String
        Get
            Return ResourceManager.GetString("str171", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str172() As String
        Get
            Return ResourceManager.GetString("str172", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str180() As String
        Get
            Return ResourceManager.GetString("str180", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str181() As String
        Get
            Return ResourceManager.GetString("str181", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str190() As String
        Get
            Return ResourceManager.GetString("str190", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str191() As String
        Get
            Return ResourceManager.GetString("str191", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str192() As String
        Get
            Return ResourceManager.GetString("str192", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str195() As String
        Get
            Return ResourceManager.GetString("str195", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str196() As String
        Get
            Return ResourceManager.GetString("str196", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str197() As String
        Get
            Return ResourceManager.GetString("str197", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str200() As String
        Get
            Return ResourceManager.GetString("str200", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str201() As String
        Get
            Return ResourceManager.GetString("str201", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str202() As String
        Get
            Return ResourceManager.GetString("str202", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str203() As String
        Get
            Return ResourceManager.GetString("str203", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str204() As String
        Get
            Return ResourceManager.GetString("str204", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str205() As String
        Get
            Return ResourceManager.GetString("str205", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str206() As String
        Get
            Return ResourceManager.GetString("str206", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str207() As String
        Get
            Return ResourceManager.GetString("str207", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str208() As String
        Get
            Return ResourceManager.GetString("str208", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str209() As String
        Get
            Return ResourceManager.GetString("str209", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str210() As String
        Get
            Return ResourceManager.GetString("str210", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str211() As String
        Get
            Return ResourceManager.GetString("str211", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str250() As String
        Get
            Return ResourceManager.GetString("str250", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str251() As String
        Get
            Return ResourceManager.GetString("str251", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str252() As String
        Get
            Return ResourceManager.GetString("str252", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str280() As String
        Get
            Return ResourceManager.GetString("str280", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str281() As String
        Get
            Return ResourceManager.GetString("str281", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str282() As String
        Get
            Return ResourceManager.GetString("str282", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str283() As String
        Get
            Return ResourceManager.GetString("str283", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str290() As String
        Get
            Return ResourceManager.GetString("str290", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str291() As String
        Get
            Return ResourceManager.GetString("str291", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str292() As String
        Get
            Return ResourceManager.GetString("str292", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str300() As String
        Get
            Return ResourceManager.GetString("str300", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str301() As String
        Get
            Return ResourceManager.GetString("str301", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str302() As String
        Get
            Return ResourceManager.GetString("str302", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str303() As String
        Get
            Return ResourceManager.GetString("str303", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str304() As String
        Get
            Return ResourceManager.GetString("str304", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str305() As String
        Get
            Return ResourceManager.GetString("str305", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str306() As String
        Get
            Return ResourceManager.GetString("str306", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str307() As String
        Get
            Return ResourceManager.GetString("str307", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str308() As String
        Get
            Return ResourceManager.GetString("str308", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str309() As String
        Get
            Return ResourceManager.GetString("str309", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str310() As String
        Get
            Return ResourceManager.GetString("str310", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str311() As String
        Get
            Return ResourceManager.GetString("str311", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str312() As String
        Get
            Return ResourceManager.GetString("str312", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str313() As String
        Get
            Return ResourceManager.GetString("str313", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str314() As String
        Get
            Return ResourceManager.GetString("str314", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str320() As String
        Get
            Return ResourceManager.GetString("str320", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str321() As String
        Get
            Return ResourceManager.GetString("str321", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str322() As String
        Get
            Return ResourceManager.GetString("str322", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str323() As String
        Get
            Return ResourceManager.GetString("str323", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str324() As String
        Get
            Return ResourceManager.GetString("str324", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str325() As String
        Get
            Return ResourceManager.GetString("str325", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str326() As String
        Get
            Return ResourceManager.GetString("str326", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str327() As String
        Get
            Return ResourceManager.GetString("str327", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str328() As String
        Get
            Return ResourceManager.GetString("str328", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str329() As String
        Get
            Return ResourceManager.GetString("str329", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str330() As String
        Get
            Return ResourceManager.GetString("str330", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str331() As String
        Get
            Return ResourceManager.GetString("str331", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str370() As String
        Get
            Return ResourceManager.GetString("str370", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str380() As String
        Get
            Return ResourceManager.GetString("str380", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str381() As String
        Get
            Return ResourceManager.GetString("str381", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str382() As String
        Get
            Return ResourceManager.GetString("str382", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str400() As String
        Get
            Return ResourceManager.GetString("str400", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str401() As String
        Get
            Return ResourceManager.GetString("str401", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str402() As String
        Get
            Return ResourceManager.GetString("str402", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str403() As String
        Get
            Return ResourceManager.GetString("str403", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str404() As String
        Get
            Return ResourceManager.GetString("str404", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str405() As String
        Get
            Return ResourceManager.GetString("str405", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str406() As String
        Get
            Return ResourceManager.GetString("str406", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str407() As String
        Get
            Return ResourceManager.GetString("str407", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str408() As String
        Get
            Return ResourceManager.GetString("str408", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str409() As String
        Get
            Return ResourceManager.GetString("str409", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str410() As String
        Get
            Return ResourceManager.GetString("str410", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str411() As String
        Get
            Return ResourceManager.GetString("str411", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str412() As String
        Get
            Return ResourceManager.GetString("str412", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str413() As String
        Get
            Return ResourceManager.GetString("str413", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str414() As String
        Get
            Return ResourceManager.GetString("str414", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str415() As String
        Get
            Return ResourceManager.GetString("str415", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str416() As String
        Get
            Return ResourceManager.GetString("str416", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str417() As String
        Get
            Return ResourceManager.GetString("str417", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str418() As String
        Get
            Return ResourceManager.GetString("str418", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str419() As String
        Get
            Return ResourceManager.GetString("str419", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str420() As String
        Get
            Return ResourceManager.GetString("str420", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str421() As String
        Get
            Return ResourceManager.GetString("str421", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str422() As String
        Get
            Return ResourceManager.GetString("str422", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str423() As String
        Get
            Return ResourceManager.GetString("str423", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str424() As String
        Get
            Return ResourceManager.GetString("str424", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str425() As String
        Get
            Return ResourceManager.GetString("str425", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str426() As String
        Get
            Return ResourceManager.GetString("str426", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str427() As String
        Get
            Return ResourceManager.GetString("str427", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str428() As String
        Get
            Return ResourceManager.GetString("str428", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str429() As String
        Get
            Return ResourceManager.GetString("str429", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str430() As String
        Get
            Return ResourceManager.GetString("str430", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str431() As String
        Get
            Return ResourceManager.GetString("str431", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str432() As String
        Get
            Return ResourceManager.GetString("str432", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str435() As String
        Get
            Return ResourceManager.GetString("str435", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str440() As String
        Get
            Return ResourceManager.GetString("str440", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str441() As String
        Get
            Return ResourceManager.GetString("str441", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str442() As String
        Get
            Return ResourceManager.GetString("str442", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str450() As String
        Get
            Return ResourceManager.GetString("str450", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str451() As String
        Get
            Return ResourceManager.GetString("str451", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str452() As String
        Get
            Return ResourceManager.GetString("str452", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str480() As String
        Get
            Return ResourceManager.GetString("str480", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str500() As String
        Get
            Return ResourceManager.GetString("str500", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str501() As String
        Get
            Return ResourceManager.GetString("str501", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str502() As String
        Get
            Return ResourceManager.GetString("str502", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str503() As String
        Get
            Return ResourceManager.GetString("str503", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str504() As String
        Get
            Return ResourceManager.GetString("str504", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str510() As String
        Get
            Return ResourceManager.GetString("str510", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str520() As String
        Get
            Return ResourceManager.GetString("str520", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str521() As String
        Get
            Return ResourceManager.GetString("str521", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str522() As String
        Get
            Return ResourceManager.GetString("str522", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str523() As String
        Get
            Return ResourceManager.GetString("str523", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str524() As String
        Get
            Return ResourceManager.GetString("str524", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str525() As String
        Get
            Return ResourceManager.GetString("str525", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str526() As String
        Get
            Return ResourceManager.GetString("str526", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str527() As String
        Get
            Return ResourceManager.GetString("str527", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str528() As String
        Get
            Return ResourceManager.GetString("str528", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str529() As String
        Get
            Return ResourceManager.GetString("str529", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str530() As String
        Get
            Return ResourceManager.GetString("str530", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str531() As String
        Get
            Return ResourceManager.GetString("str531", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str532() As String
        Get
            Return ResourceManager.GetString("str532", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str533() As String
        Get
            Return ResourceManager.GetString("str533", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str534() As String
        Get
            Return ResourceManager.GetString("str534", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str535() As String
        Get
            Return ResourceManager.GetString("str535", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str536() As String
        Get
            Return ResourceManager.GetString("str536", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str537() As String
        Get
            Return ResourceManager.GetString("str537", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str538() As String
        Get
            Return ResourceManager.GetString("str538", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str539() As String
        Get
            Return ResourceManager.GetString("str539", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str540() As String
        Get
            Return ResourceManager.GetString("str540", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str541() As String
        Get
            Return ResourceManager.GetString("str541", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str542() As String
        Get
            Return ResourceManager.GetString("str542", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str543() As String
        Get
            Return ResourceManager.GetString("str543", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str544() As String
        Get
            Return ResourceManager.GetString("str544", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str545() As String
        Get
            Return ResourceManager.GetString("str545", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str546() As String
        Get
            Return ResourceManager.GetString("str546", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str547() As String
        Get
            Return ResourceManager.GetString("str547", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str548() As String
        Get
            Return ResourceManager.GetString("str548", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str549() As String
        Get
            Return ResourceManager.GetString("str549", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str580() As String
        Get
            Return ResourceManager.GetString("str580", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str600() As String
        Get
            Return ResourceManager.GetString("str600", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str601() As String
        Get
            Return ResourceManager.GetString("str601", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str602() As String
        Get
            Return ResourceManager.GetString("str602", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str603() As String
        Get
            Return ResourceManager.GetString("str603", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str604() As String
        Get
            Return ResourceManager.GetString("str604", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str605() As String
        Get
            Return ResourceManager.GetString("str605", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str606() As String
        Get
            Return ResourceManager.GetString("str606", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str607() As String
        Get
            Return ResourceManager.GetString("str607", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str608() As String
        Get
            Return ResourceManager.GetString("str608", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str609() As String
        Get
            Return ResourceManager.GetString("str609", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str610() As String
        Get
            Return ResourceManager.GetString("str610", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str611() As String
        Get
            Return ResourceManager.GetString("str611", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str612() As String
        Get
            Return ResourceManager.GetString("str612", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str613() As String
        Get
            Return ResourceManager.GetString("str613", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str614() As String
        Get
            Return ResourceManager.GetString("str614", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str615() As String
        Get
            Return ResourceManager.GetString("str615", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str616() As String
        Get
            Return ResourceManager.GetString("str616", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str680() As String
        Get
            Return ResourceManager.GetString("str680", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str700() As String
        Get
            Return ResourceManager.GetString("str700", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str701() As String
        Get
            Return ResourceManager.GetString("str701", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str702() As String
        Get
            Return ResourceManager.GetString("str702", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str703() As String
        Get
            Return ResourceManager.GetString("str703", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str704() As String
        Get
            Return ResourceManager.GetString("str704", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str705() As String
        Get
            Return ResourceManager.GetString("str705", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str706() As String
        Get
            Return ResourceManager.GetString("str706", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str707() As String
        Get
            Return ResourceManager.GetString("str707", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str708() As String
        Get
            Return ResourceManager.GetString("str708", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str709() As String
        Get
            Return ResourceManager.GetString("str709", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str710() As String
        Get
            Return ResourceManager.GetString("str710", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str711() As String
        Get
            Return ResourceManager.GetString("str711", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str780() As String
        Get
            Return ResourceManager.GetString("str780", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str800() As String
        Get
            Return ResourceManager.GetString("str800", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str801() As String
        Get
            Return ResourceManager.GetString("str801", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str802() As String
        Get
            Return ResourceManager.GetString("str802", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str803() As String
        Get
            Return ResourceManager.GetString("str803", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str804() As String
        Get
            Return ResourceManager.GetString("str804", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str805() As String
        Get
            Return ResourceManager.GetString("str805", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str880() As String
        Get
            Return ResourceManager.GetString("str880", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str900() As String
        Get
            Return ResourceManager.GetString("str900", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str901() As String
        Get
            Return ResourceManager.GetString("str901", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str902() As String
        Get
            Return ResourceManager.GetString("str902", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str903() As String
        Get
            Return ResourceManager.GetString("str903", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str910() As String
        Get
            Return ResourceManager.GetString("str910", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str911() As String
        Get
            Return ResourceManager.GetString("str911", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str912() As String
        Get
            Return ResourceManager.GetString("str912", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str913() As String
        Get
            Return ResourceManager.GetString("str913", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str914() As String
        Get
            Return ResourceManager.GetString("str914", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str915() As String
        Get
            Return ResourceManager.GetString("str915", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str916() As String
        Get
            Return ResourceManager.GetString("str916", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str917() As String
        Get
            Return ResourceManager.GetString("str917", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str918() As String
        Get
            Return ResourceManager.GetString("str918", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str919() As String
        Get
            Return ResourceManager.GetString("str919", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str920() As String
        Get
            Return ResourceManager.GetString("str920", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str921() As String
        Get
            Return ResourceManager.GetString("str921", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str922() As String
        Get
            Return ResourceManager.GetString("str922", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str923() As String
        Get
            Return ResourceManager.GetString("str923", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str924() As String
        Get
            Return ResourceManager.GetString("str924", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str925() As String
        Get
            Return ResourceManager.GetString("str925", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str926() As String
        Get
            Return ResourceManager.GetString("str926", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str927() As String
        Get
            Return ResourceManager.GetString("str927", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str928() As String
        Get
            Return ResourceManager.GetString("str928", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str929() As String
        Get
            Return ResourceManager.GetString("str929", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str930() As String
        Get
            Return ResourceManager.GetString("str930", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str980() As String
        Get
            Return ResourceManager.GetString("str980", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str999() As String
        Get
            Return ResourceManager.GetString("str999", resourceCulture)
        End Get
    End Property
End Class
