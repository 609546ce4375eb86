Namespace My.Resources

    '''<summary>
    '''  Une classe de ressource fortement typée destinée, entre autres, à la consultation des chaînes localisées.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class Faults

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
        End Sub

        '''<summary>
        '''  Retourne l'instance ResourceManager mise en cache utilisée par cette classe.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("PritaNia.Faults", GetType(Faults).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Remplace la propriété CurrentUICulture du thread actuel pour toutes
        '''  les recherches de ressources à l'aide de cette classe de ressource fortement typée.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property _001_0() As String
            Get
                Return ResourceManager.GetString("_001_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _001_1() As String
            Get
                Return ResourceManager.GetString("_001_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _001_2() As String
            Get
                Return ResourceManager.GetString("_001_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _002_0() As String
            Get
                Return ResourceManager.GetString("_002_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _002_1() As String
            Get
                Return ResourceManager.GetString("_002_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _002_2() As String
            Get
                Return ResourceManager.GetString("_002_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _003_0() As String
            Get
                Return ResourceManager.GetString("_003_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _003_1() As String
            Get
                Return ResourceManager.GetString("_003_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _003_2() As String
            Get
                Return ResourceManager.GetString("_003_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _004_0() As String
            Get
                Return ResourceManager.GetString("_004_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _004_1() As String
            Get
                Return ResourceManager.GetString("_004_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _004_2() As String
            Get
                Return ResourceManager.GetString("_004_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _005_0() As String
            Get
                Return ResourceManager.GetString("_005_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _005_1() As String
            Get
                Return ResourceManager.GetString("_005_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _005_2() As String
            Get
                Return ResourceManager.GetString("_005_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _006_0() As String
            Get
                Return ResourceManager.GetString("_006_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _006_1() As String
            Get
                Return ResourceManager.GetString("_006_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _006_2() As String
            Get
                Return ResourceManager.GetString("_006_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _007_0() As String
            Get
                Return ResourceManager.GetString("_007_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _007_1() As String
            Get
                Return ResourceManager.GetString("_007_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _007_2() As String
            Get
                Return ResourceManager.GetString("_007_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _008_0() As String
            Get
                Return ResourceManager.GetString("_008_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _008_1() As String
            Get
                Return ResourceManager.GetString("_008_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _008_2() As String
            Get
                Return ResourceManager.GetString("_008_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _015_0() As String
            Get
                Return ResourceManager.GetString("_015_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _015_1() As String
            Get
                Return ResourceManager.GetString("_015_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _015_2() As String
            Get
                Return ResourceManager.GetString("_015_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _016_0() As String
            Get
                Return ResourceManager.GetString("_016_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _016_1() As String
            Get
                Return ResourceManager.GetString("_016_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _016_2() As String
            Get
                Return ResourceManager.GetString("_016_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _017_0() As String
            Get
                Return ResourceManager.GetString("_017_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _017_1() As String
            Get
                Return ResourceManager.GetString("_017_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _017_2() As String
            Get
                Return ResourceManager.GetString("_017_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _018_0() As String
            Get
                Return ResourceManager.GetString("_018_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _018_1() As String
            Get
                Return ResourceManager.GetString("_018_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _018_2() As String
            Get
                Return ResourceManager.GetString("_018_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _019_0() As String
            Get
                Return ResourceManager.GetString("_019_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _019_1() As String
            Get
                Return ResourceManager.GetString("_019_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _019_2() As String
            Get
                Return ResourceManager.GetString("_019_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _020_0() As String
            Get
                Return ResourceManager.GetString("_020_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _020_1() As String
            Get
                Return ResourceManager.GetString("_020_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _020_2() As String
            Get
                Return ResourceManager.GetString("_020_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _021_0() As String
            Get
                Return ResourceManager.GetString("_021_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _021_1() As String
            Get
                Return ResourceManager.GetString("_021_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _021_2() As String
            Get
                Return ResourceManager.GetString("_021_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _023_0() As String
            Get
                Return ResourceManager.GetString("_023_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _023_1() As String
            Get
                Return ResourceManager.GetString("_023_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _023_2() As String
            Get
                Return ResourceManager.GetString("_023_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _024_0() As String
            Get
                Return ResourceManager.GetString("_024_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _024_1() As String
            Get
                Return ResourceManager.GetString("_024_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _024_2() As String
            Get
                Return ResourceManager.GetString("_024_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _025_0() As String
            Get
                Return ResourceManager.GetString("_025_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _025_1() As String
            Get
                Return ResourceManager.GetString("_025_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _025_2() As String
            Get
                Return ResourceManager.GetString("_025_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _026_0() As String
            Get
                Return ResourceManager.GetString("_026_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _026_1() As String
            Get
                Return ResourceManager.GetString("_026_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _026_2() As String
            Get
                Return ResourceManager.GetString("_026_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _029_0() As String
            Get
                Return ResourceManager.GetString("_029_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _029_1() As String
            Get
                Return ResourceManager.GetString("_029_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _029_2() As String
            Get
                Return ResourceManager.GetString("_029_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _031_0() As String
            Get
                Return ResourceManager.GetString("_031_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _031_1() As String
            Get
                Return ResourceManager.GetString("_031_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _031_2() As String
            Get
                Return ResourceManager.GetString("_031_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _033_0() As String
            Get
                Return ResourceManager.GetString("_033_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _033_1() As String
            Get
                Return ResourceManager.GetString("_033_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _033_2() As String
            Get
                Return ResourceManager.GetString("_033_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _034_0() As String
            Get
                Return ResourceManager.GetString("_034_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _034_1() As String
            Get
                Return ResourceManager.GetString("_034_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _034_2() As String
            Get
                Return ResourceManager.GetString("_034_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _036_0() As String
            Get
                Return ResourceManager.GetString("_036_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _036_1() As String
            Get
                Return ResourceManager.GetString("_036_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _036_2() As String
            Get
                Return ResourceManager.GetString("_036_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _037_0() As String
            Get
                Return ResourceManager.GetString("_037_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _037_1() As String
            Get
                Return ResourceManager.GetString("_037_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _037_2() As String
            Get
                Return ResourceManager.GetString("_037_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _040_0() As String
            Get
                Return ResourceManager.GetString("_040_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _040_1() As String
            Get
                Return ResourceManager.GetString("_040_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _040_2() As String
            Get
                Return ResourceManager.GetString("_040_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _041_0() As String
            Get
                Return ResourceManager.GetString("_041_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _041_1() As String
            Get
                Return ResourceManager.GetString("_041_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _041_2() As String
            Get
                Return ResourceManager.GetString("_041_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _042_0() As String
            Get
                Return ResourceManager.GetString("_042_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _042_1() As String
            Get
                Return ResourceManager.GetString("_042_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _042_2() As String
            Get
                Return ResourceManager.GetString("_042_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _043_0() As String
            Get
                Return ResourceManager.GetString("_043_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _043_1() As String
            Get
                Return ResourceManager.GetString("_043_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _043_2() As String
            Get
                Return ResourceManager.GetString("_043_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _044_0() As String
            Get
                Return ResourceManager.GetString("_044_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _044_1() As String
            Get
                Return ResourceManager.GetString("_044_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _044_2() As String
            Get
                Return ResourceManager.GetString("_044_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _045_0() As String
            Get
                Return ResourceManager.GetString("_045_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _045_1() As String
            Get
                Return ResourceManager.GetString("_045_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _045_2() As String
            Get
                Return ResourceManager.GetString("_045_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _046_0() As String
            Get
                Return ResourceManager.GetString("_046_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _046_1() As String
            Get
                Return ResourceManager.GetString("_046_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _046_2() As String
            Get
                Return ResourceManager.GetString("_046_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _047_0() As String
            Get
                Return ResourceManager.GetString("_047_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _047_1() As String
            Get
                Return ResourceManager.GetString("_047_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _047_2() As String
            Get
                Return ResourceManager.GetString("_047_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _048_0() As String
            Get
                Return ResourceManager.GetString("_048_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _048_1() As String
            Get
                Return ResourceManager.GetString("_048_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _048_2() As String
            Get
                Return ResourceManager.GetString("_048_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _049_0() As String
            Get
                Return ResourceManager.GetString("_049_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _049_1() As String
            Get
                Return ResourceManager.GetString("_049_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _049_2() As String
            Get
                Return ResourceManager.GetString("_049_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _051_0() As String
            Get
                Return ResourceManager.GetString("_051_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _051_1() As String
            Get
                Return ResourceManager.GetString("_051_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _051_2() As String
            Get
                Return ResourceManager.GetString("_051_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _052_0() As String
            Get
                Return ResourceManager.GetString("_052_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _052_1() As String
            Get
                Return ResourceManager.GetString("_052_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _052_2() As String
            Get
                Return ResourceManager.GetString("_052_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _053_0() As String
            Get
                Return ResourceManager.GetString("_053_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _053_1() As String
            Get
                Return ResourceManager.GetString("_053_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _053_2() As String
            Get
                Return ResourceManager.GetString("_053_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _054_0() As String
            Get
                Return ResourceManager.GetString("_054_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _054_1() As String
            Get
                Return ResourceManager.GetString("_054_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _054_2() As String
            Get
                Return ResourceManager.GetString("_054_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _055_0() As String
            Get
                Return ResourceManager.GetString("_055_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _055_1() As String
            Get
                Return ResourceManager.GetString("_055_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _055_2() As String
            Get
                Return ResourceManager.GetString("_055_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _056_0() As String
            Get
                Return ResourceManager.GetString("_056_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _056_1() As String
            Get
                Return ResourceManager.GetString("_056_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _056_2() As String
            Get
                Return ResourceManager.GetString("_056_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _057_0() As String
            Get
                Return ResourceManager.GetString("_057_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _057_1() As String
            Get
                Return ResourceManager.GetString("_057_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _057_2() As String
            Get
                Return ResourceManager.GetString("_057_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _058_0() As String
            Get
                Return ResourceManager.GetString("_058_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _058_1() As String
            Get
                Return ResourceManager.GetString("_058_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _058_2() As String
            Get
                Return ResourceManager.GetString("_058_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _059_0() As String
            Get
                Return ResourceManager.GetString("_059_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _059_1() As String
            Get
                Return ResourceManager.GetString("_059_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _059_2() As String
            Get
                Return ResourceManager.GetString("_059_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _067_0() As String
            Get
                Return ResourceManager.GetString("_067_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _067_1() As String
            Get
                Return ResourceManager.GetString("_067_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _067_2() As String
            Get
                Return ResourceManager.GetString("_067_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _068_0() As String
            Get
                Return ResourceManager.GetString("_068_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _068_1() As String
            Get
                Return ResourceManager.GetString("_068_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _068_2() As String
            Get
                Return ResourceManager.GetString("_068_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _069_0() As String
            Get
                Return ResourceManager.GetString("_069_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _069_1() As String
            Get
                Return ResourceManager.GetString("_069_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _069_2() As String
            Get
                Return ResourceManager.GetString("_069_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _070_0() As String
            Get
                Return ResourceManager.GetString("_070_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _070_1() As String
            Get
                Return ResourceManager.GetString("_070_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _070_2() As String
            Get
                Return ResourceManager.GetString("_070_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _074_0() As String
            Get
                Return ResourceManager.GetString("_074_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _074_1() As String
            Get
                Return ResourceManager.GetString("_074_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _074_2() As String
            Get
                Return ResourceManager.GetString("_074_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _075_0() As String
            Get
                Return ResourceManager.GetString("_075_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _075_1() As String
            Get
                Return ResourceManager.GetString("_075_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _075_2() As String
            Get
                Return ResourceManager.GetString("_075_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _076_0() As String
            Get
                Return ResourceManager.GetString("_076_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _076_1() As String
            Get
                Return ResourceManager.GetString("_076_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _076_2() As String
            Get
                Return ResourceManager.GetString("_076_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _077_0() As String
            Get
                Return ResourceManager.GetString("_077_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _077_1() As String
            Get
                Return ResourceManager.GetString("_077_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _077_2() As String
            Get
                Return ResourceManager.GetString("_077_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _078_0() As String
            Get
                Return ResourceManager.GetString("_078_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _078_1() As String
            Get
                Return ResourceManager.GetString("_078_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _078_2() As String
            Get
                Return ResourceManager.GetString("_078_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _079_0() As String
            Get
                Return ResourceManager.GetString("_079_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _079_1() As String
            Get
                Return ResourceManager.GetString("_079_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _079_2() As String
            Get
                Return ResourceManager.GetString("_079_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _081_0() As String
            Get
                Return ResourceManager.GetString("_081_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _081_1() As String
            Get
                Return ResourceManager.GetString("_081_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _081_2() As String
            Get
                Return ResourceManager.GetString("_081_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _082_0() As String
            Get
                Return ResourceManager.GetString("_082_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _082_1() As String
            Get
                Return ResourceManager.GetString("_082_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _082_2() As String
            Get
                Return ResourceManager.GetString("_082_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _083_0() As String
            Get
                Return ResourceManager.GetString("_083_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _083_1() As String
            Get
                Return ResourceManager.GetString("_083_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _083_2() As String
            Get
                Return ResourceManager.GetString("_083_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _084_0() As String
            Get
                Return ResourceManager.GetString("_084_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _084_1() As String
            Get
                Return ResourceManager.GetString("_084_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _084_2() As String
            Get
                Return ResourceManager.GetString("_084_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _085_0() As String
            Get
                Return ResourceManager.GetString("_085_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _085_1() As String
            Get
                Return ResourceManager.GetString("_085_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _085_2() As String
            Get
                Return ResourceManager.GetString("_085_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _086_0() As String
            Get
                Return ResourceManager.GetString("_086_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _086_1() As String
            Get
                Return ResourceManager.GetString("_086_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _086_2() As String
            Get
                Return ResourceManager.GetString("_086_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _087_0() As String
            Get
                Return ResourceManager.GetString("_087_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _087_1() As String
            Get
                Return ResourceManager.GetString("_087_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _087_2() As String
            Get
                Return ResourceManager.GetString("_087_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _088_0() As String
            Get
                Return ResourceManager.GetString("_088_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _088_1() As String
            Get
                Return ResourceManager.GetString("_088_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _088_2() As String
            Get
                Return ResourceManager.GetString("_088_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _089_0() As String
            Get
                Return ResourceManager.GetString("_089_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _089_1() As String
            Get
                Return ResourceManager.GetString("_089_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _089_2() As String
            Get
                Return ResourceManager.GetString("_089_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _091_0() As String
            Get
                Return ResourceManager.GetString("_091_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _091_1() As String
            Get
                Return ResourceManager.GetString("_091_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _091_2() As String
            Get
                Return ResourceManager.GetString("_091_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _094_0() As String
            Get
                Return ResourceManager.GetString("_094_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _094_1() As String
            Get
                Return ResourceManager.GetString("_094_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _094_2() As String
            Get
                Return ResourceManager.GetString("_094_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _101_0() As String
            Get
                Return ResourceManager.GetString("_101_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _101_1() As String
            Get
                Return ResourceManager.GetString("_101_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _101_2() As String
            Get
                Return ResourceManager.GetString("_101_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _102_0() As String
            Get
                Return ResourceManager.GetString("_102_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _102_1() As String
            Get
                Return ResourceManager.GetString("_102_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _102_2() As String
            Get
                Return ResourceManager.GetString("_102_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _103_0() As String
            Get
                Return ResourceManager.GetString("_103_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _103_1() As String
            Get
                Return ResourceManager.GetString("_103_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _103_2() As String
            Get
                Return ResourceManager.GetString("_103_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _104_0() As String
            Get
                Return ResourceManager.GetString("_104_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _104_1() As String
            Get
                Return ResourceManager.GetString("_104_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _104_2() As String
            Get
                Return ResourceManager.GetString("_104_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _105_0() As String
            Get
                Return ResourceManager.GetString("_105_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _105_1() As String
            Get
                Return ResourceManager.GetString("_105_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _105_2() As String
            Get
                Return ResourceManager.GetString("_105_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _106_0() As String
            Get
                Return ResourceManager.GetString("_106_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _106_1() As String
            Get
                Return ResourceManager.GetString("_106_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _106_2() As String
            Get
                Return ResourceManager.GetString("_106_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _112_0() As String
            Get
                Return ResourceManager.GetString("_112_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _112_1() As String
            Get
                Return ResourceManager.GetString("_112_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _112_2() As String
            Get
                Return ResourceManager.GetString("_112_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _113_0() As String
            Get
                Return ResourceManager.GetString("_113_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _113_1() As String
            Get
                Return ResourceManager.GetString("_113_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _113_2() As String
            Get
                Return ResourceManager.GetString("_113_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _114_0() As String
            Get
                Return ResourceManager.GetString("_114_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _114_1() As String
            Get
                Return ResourceManager.GetString("_114_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _114_2() As String
            Get
                Return ResourceManager.GetString("_114_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _115_0() As String
            Get
                Return ResourceManager.GetString("_115_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _115_1() As String
            Get
                Return ResourceManager.GetString("_115_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _115_2() As String
            Get
                Return ResourceManager.GetString("_115_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _117_0() As String
            Get
                Return ResourceManager.GetString("_117_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _117_1() As String
            Get
                Return ResourceManager.GetString("_117_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _117_2() As String
            Get
                Return ResourceManager.GetString("_117_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _120_0() As String
            Get
                Return ResourceManager.GetString("_120_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _120_1() As String
            Get
                Return ResourceManager.GetString("_120_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _120_2() As String
            Get
                Return ResourceManager.GetString("_120_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _132_0() As String
            Get
                Return ResourceManager.GetString("_132_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _132_1() As String
            Get
                Return ResourceManager.GetString("_132_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _132_2() As String
            Get
                Return ResourceManager.GetString("_132_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _133_0() As String
            Get
                Return ResourceManager.GetString("_133_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _133_1() As String
            Get
                Return ResourceManager.GetString("_133_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _133_2() As String
            Get
                Return ResourceManager.GetString("_133_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _135_0() As String
            Get
                Return ResourceManager.GetString("_135_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _135_1() As String
            Get
                Return ResourceManager.GetString("_135_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _135_2() As String
            Get
                Return ResourceManager.GetString("_135_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _136_0() As String
            Get
                Return ResourceManager.GetString("_136_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _136_1() As String
            Get
                Return ResourceManager.GetString("_136_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _136_2() As String
            Get
                Return ResourceManager.GetString("_136_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _137_0() As String
            Get
                Return ResourceManager.GetString("_137_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _137_1() As String
            Get
                Return ResourceManager.GetString("_137_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _137_2() As String
            Get
                Return ResourceManager.GetString("_137_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _140_0() As String
            Get
                Return ResourceManager.GetString("_140_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _140_1() As String
            Get
                Return ResourceManager.GetString("_140_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _140_2() As String
            Get
                Return ResourceManager.GetString("_140_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _141_0() As String
            Get
                Return ResourceManager.GetString("_141_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _141_1() As String
            Get
                Return ResourceManager.GetString("_141_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _141_2() As String
            Get
                Return ResourceManager.GetString("_141_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _153_0() As String
            Get
                Return ResourceManager.GetString("_153_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _153_1() As String
            Get
                Return ResourceManager.GetString("_153_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _153_2() As String
            Get
                Return ResourceManager.GetString("_153_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _154_0() As String
            Get
                Return ResourceManager.GetString("_154_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _154_1() As String
            Get
                Return ResourceManager.GetString("_154_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _154_2() As String
            Get
                Return ResourceManager.GetString("_154_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _155_0() As String
            Get
                Return ResourceManager.GetString("_155_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _155_1() As String
            Get
                Return ResourceManager.GetString("_155_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _155_2() As String
            Get
                Return ResourceManager.GetString("_155_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _156_0() As String
            Get
                Return ResourceManager.GetString("_156_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _156_1() As String
            Get
                Return ResourceManager.GetString("_156_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _156_2() As String
            Get
                Return ResourceManager.GetString("_156_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _157_0() As String
            Get
                Return ResourceManager.GetString("_157_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _157_1() As String
            Get
                Return ResourceManager.GetString("_157_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _157_2() As String
            Get
                Return ResourceManager.GetString("_157_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _158_0() As String
            Get
                Return ResourceManager.GetString("_158_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _158_1() As String
            Get
                Return ResourceManager.GetString("_158_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _158_2() As String
            Get
                Return ResourceManager.GetString("_158_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _159_0() As String
            Get
                Return ResourceManager.GetString("_159_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _159_1() As String
            Get
                Return ResourceManager.GetString("_159_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _159_2() As String
            Get
                Return ResourceManager.GetString("_159_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _160_0() As String
            Get
                Return ResourceManager.GetString("_160_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _160_1() As String
            Get
                Return ResourceManager.GetString("_160_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _160_2() As String
            Get
                Return ResourceManager.GetString("_160_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _161_0() As String
            Get
                Return ResourceManager.GetString("_161_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _161_1() As String
            Get
                Return ResourceManager.GetString("_161_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _161_2() As String
            Get
                Return ResourceManager.GetString("_161_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _162_0() As String
            Get
                Return ResourceManager.GetString("_162_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _162_1() As String
            Get
                Return ResourceManager.GetString("_162_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _162_2() As String
            Get
                Return ResourceManager.GetString("_162_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _163_0() As String
            Get
                Return ResourceManager.GetString("_163_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _163_1() As String
            Get
                Return ResourceManager.GetString("_163_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _163_2() As String
            Get
                Return ResourceManager.GetString("_163_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _164_0() As String
            Get
                Return ResourceManager.GetString("_164_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _164_1() As String
            Get
                Return ResourceManager.GetString("_164_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _164_2() As String
            Get
                Return ResourceManager.GetString("_164_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _165_0() As String
            Get
                Return ResourceManager.GetString("_165_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _165_1() As String
            Get
                Return ResourceManager.GetString("_165_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _165_2() As String
            Get
                Return ResourceManager.GetString("_165_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _166_0() As String
            Get
                Return ResourceManager.GetString("_166_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _166_1() As String
            Get
                Return ResourceManager.GetString("_166_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _166_2() As String
            Get
                Return ResourceManager.GetString("_166_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _167_0() As String
            Get
                Return ResourceManager.GetString("_167_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _167_1() As String
            Get
                Return ResourceManager.GetString("_167_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _167_2() As String
            Get
                Return ResourceManager.GetString("_167_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _168_0() As String
            Get
                Return ResourceManager.GetString("_168_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _168_1() As String
            Get
                Return ResourceManager.GetString("_168_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _168_2() As String
            Get
                Return ResourceManager.GetString("_168_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _172_0() As String
            Get
                Return ResourceManager.GetString("_172_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _172_1() As String
            Get
                Return ResourceManager.GetString("_172_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _172_2() As String
            Get
                Return ResourceManager.GetString("_172_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _173_0() As String
            Get
                Return ResourceManager.GetString("_173_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _173_1() As String
            Get
                Return ResourceManager.GetString("_173_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _173_2() As String
            Get
                Return ResourceManager.GetString("_173_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _174_0() As String
            Get
                Return ResourceManager.GetString("_174_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _174_1() As String
            Get
                Return ResourceManager.GetString("_174_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _174_2() As String
            Get
                Return ResourceManager.GetString("_174_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _175_0() As String
            Get
                Return ResourceManager.GetString("_175_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _175_1() As String
            Get
                Return ResourceManager.GetString("_175_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _175_2() As String
            Get
                Return ResourceManager.GetString("_175_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _179_0() As String
            Get
                Return ResourceManager.GetString("_179_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _179_1() As String
            Get
                Return ResourceManager.GetString("_179_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _179_2() As String
            Get
                Return ResourceManager.GetString("_179_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _180_0() As String
            Get
                Return ResourceManager.GetString("_180_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _180_1() As String
            Get
                Return ResourceManager.GetString("_180_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _180_2() As String
            Get
                Return ResourceManager.GetString("_180_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _181_0() As String
            Get
                Return ResourceManager.GetString("_181_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _181_1() As String
            Get
                Return ResourceManager.GetString("_181_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _181_2() As String
            Get
                Return ResourceManager.GetString("_181_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _183_0() As String
            Get
                Return ResourceManager.GetString("_183_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _183_1() As String
            Get
                Return ResourceManager.GetString("_183_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _183_2() As String
            Get
                Return ResourceManager.GetString("_183_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _190_0() As String
            Get
                Return ResourceManager.GetString("_190_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _190_1() As String
            Get
                Return ResourceManager.GetString("_190_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _190_2() As String
            Get
                Return ResourceManager.GetString("_190_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _191_0() As String
            Get
                Return ResourceManager.GetString("_191_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _191_1() As String
            Get
                Return ResourceManager.GetString("_191_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _191_2() As String
            Get
                Return ResourceManager.GetString("_191_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _195_0() As String
            Get
                Return ResourceManager.GetString("_195_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _195_1() As String
            Get
                Return ResourceManager.GetString("_195_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _195_2() As String
            Get
                Return ResourceManager.GetString("_195_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _196_0() As String
            Get
                Return ResourceManager.GetString("_196_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _196_1() As String
            Get
                Return ResourceManager.GetString("_196_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _196_2() As String
            Get
                Return ResourceManager.GetString("_196_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _197_0() As String
            Get
                Return ResourceManager.GetString("_197_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _197_1() As String
            Get
                Return ResourceManager.GetString("_197_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _197_2() As String
            Get
                Return ResourceManager.GetString("_197_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _198_0() As String
            Get
                Return ResourceManager.GetString("_198_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _198_1() As String
            Get
                Return ResourceManager.GetString("_198_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _198_2() As String
            Get
                Return ResourceManager.GetString("_198_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _199_0() As String
            Get
                Return ResourceManager.GetString("_199_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _199_1() As String
            Get
                Return ResourceManager.GetString("_199_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _199_2() As String
            Get
                Return ResourceManager.GetString("_199_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _200_0() As String
            Get
                Return ResourceManager.GetString("_200_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _200_1() As String
            Get
                Return ResourceManager.GetString("_200_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _200_2() As String
            Get
                Return ResourceManager.GetString("_200_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _205_0() As String
            Get
                Return ResourceManager.GetString("_205_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _205_1() As String
            Get
                Return ResourceManager.GetString("_205_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _205_2() As String
            Get
                Return ResourceManager.GetString("_205_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _211_0() As String
            Get
                Return ResourceManager.GetString("_211_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _211_1() As String
            Get
                Return ResourceManager.GetString("_211_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _211_2() As String
            Get
                Return ResourceManager.GetString("_211_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _212_0() As String
            Get
                Return ResourceManager.GetString("_212_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _212_1() As String
            Get
                Return ResourceManager.GetString("_212_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _212_2() As String
            Get
                Return ResourceManager.GetString("_212_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _213_0() As String
            Get
                Return ResourceManager.GetString("_213_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _213_1() As String
            Get
                Return ResourceManager.GetString("_213_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _213_2() As String
            Get
                Return ResourceManager.GetString("_213_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _214_0() As String
            Get
                Return ResourceManager.GetString("_214_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _214_1() As String
            Get
                Return ResourceManager.GetString("_214_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _214_2() As String
            Get
                Return ResourceManager.GetString("_214_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _215_0() As String
            Get
                Return ResourceManager.GetString("_215_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _215_1() As String
            Get
                Return ResourceManager.GetString("_215_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _215_2() As String
            Get
                Return ResourceManager.GetString("_215_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _217_0() As String
            Get
                Return ResourceManager.GetString("_217_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _217_1() As String
            Get
                Return ResourceManager.GetString("_217_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _217_2() As String
            Get
                Return ResourceManager.GetString("_217_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _218_0() As String
            Get
                Return ResourceManager.GetString("_218_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _218_1() As String
            Get
                Return ResourceManager.GetString("_218_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _218_2() As String
            Get
                Return ResourceManager.GetString("_218_2", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
