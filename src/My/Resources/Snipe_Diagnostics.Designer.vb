Option Strict On
Option Explicit On


Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")> _
    Friend Class Snipe_Diagnostics

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("PritaNia.Snipe_Diagnostics", GetType(Snipe_Diagnostics).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property _100() As String
            Get
                Return ResourceManager.GetString("_100", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _1000() As String
            Get
                Return ResourceManager.GetString("_1000", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _1001() As String
            Get
                Return ResourceManager.GetString("_1001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _1002() As String
            Get
                Return ResourceManager.GetString("_1002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _1003() As String
            Get
                Return ResourceManager.GetString("_1003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _1004() As String
            Get
                Return ResourceManager.GetString("_1004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _1005() As String
            Get
                Return ResourceManager.GetString("_1005", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _1006() As String
            Get
                Return ResourceManager.GetString("_1006", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _1007() As String
            Get
                Return ResourceManager.GetString("_1007", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _101() As String
            Get
                Return ResourceManager.GetString("_101", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _102() As String
            Get
                Return ResourceManager.GetString("_102", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _103() As String
            Get
                Return ResourceManager.GetString("_103", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _104() As String
            Get
                Return ResourceManager.GetString("_104", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _105() As String
            Get
                Return ResourceManager.GetString("_105", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _106() As String
            Get
                Return ResourceManager.GetString("_106", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _107() As String
            Get
                Return ResourceManager.GetString("_107", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _108() As String
            Get
                Return ResourceManager.GetString("_108", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _109() As String
            Get
                Return ResourceManager.GetString("_109", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _110() As String
            Get
                Return ResourceManager.GetString("_110", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _111() As String
            Get
                Return ResourceManager.GetString("_111", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _112() As String
            Get
                Return ResourceManager.GetString("_112", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _113() As String
            Get
                Return ResourceManager.GetString("_113", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _114() As String
            Get
                Return ResourceManager.GetString("_114", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _115() As String
            Get
                Return ResourceManager.GetString("_115", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _116() As String
            Get
                Return ResourceManager.GetString("_116", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _117() As String
            Get
                Return ResourceManager.GetString("_117", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _118() As String
            Get
                Return ResourceManager.GetString("_118", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _119() As String
            Get
                Return ResourceManager.GetString("_119", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _120() As String
            Get
                Return ResourceManager.GetString("_120", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _121() As String
            Get
                Return ResourceManager.GetString("_121", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _122() As String
            Get
                Return ResourceManager.GetString("_122", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _123() As String
            Get
                Return ResourceManager.GetString("_123", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _124() As String
            Get
                Return ResourceManager.GetString("_124", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _125() As String
            Get
                Return ResourceManager.GetString("_125", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _126() As String
            Get
                Return ResourceManager.GetString("_126", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _127() As String
            Get
                Return ResourceManager.GetString("_127", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _128() As String
            Get
                Return ResourceManager.GetString("_128", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _129() As String
            Get
                Return ResourceManager.GetString("_129", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _130() As String
            Get
                Return ResourceManager.GetString("_130", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _131() As String
            Get
                Return ResourceManager.GetString("_131", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _132() As String
            Get
                Return ResourceManager.GetString("_132", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _133() As String
            Get
                Return ResourceManager.GetString("_133", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _134() As String
            Get
                Return ResourceManager.GetString("_134", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _135() As String
            Get
                Return ResourceManager.GetString("_135", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _136() As String
            Get
                Return ResourceManager.GetString("_136", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _137() As String
            Get
                Return ResourceManager.GetString("_137", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _138() As String
            Get
                Return ResourceManager.GetString("_138", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _139() As String
            Get
                Return ResourceManager.GetString("_139", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _140() As String
            Get
                Return ResourceManager.GetString("_140", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _141() As String
            Get
                Return ResourceManager.GetString("_141", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _142() As String
            Get
                Return ResourceManager.GetString("_142", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _143() As String
            Get
                Return ResourceManager.GetString("_143", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _144() As String
            Get
                Return ResourceManager.GetString("_144", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _145() As String
            Get
                Return ResourceManager.GetString("_145", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _146() As String
            Get
                Return ResourceManager.GetString("_146", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _147() As String
            Get
                Return ResourceManager.GetString("_147", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _148() As String
            Get
                Return ResourceManager.GetString("_148", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _149() As String
            Get
                Return ResourceManager.GetString("_149", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _150() As String
            Get
                Return ResourceManager.GetString("_150", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _151() As String
            Get
                Return ResourceManager.GetString("_151", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _152() As String
            Get
                Return ResourceManager.GetString("_152", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _153() As String
            Get
                Return ResourceManager.GetString("_153", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _154() As String
            Get
                Return ResourceManager.GetString("_154", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _155() As String
            Get
                Return ResourceManager.GetString("_155", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _156() As String
            Get
                Return ResourceManager.GetString("_156", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _157() As String
            Get
                Return ResourceManager.GetString("_157", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _158() As String
            Get
                Return ResourceManager.GetString("_158", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _159() As String
            Get
                Return ResourceManager.GetString("_159", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _160() As String
            Get
                Return ResourceManager.GetString("_160", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _161() As String
            Get
                Return ResourceManager.GetString("_161", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _162() As String
            Get
                Return ResourceManager.GetString("_162", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _163() As String
            Get
                Return ResourceManager.GetString("_163", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _164() As String
            Get
                Return ResourceManager.GetString("_164", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _165() As String
            Get
                Return ResourceManager.GetString("_165", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _166() As String
            Get
                Return ResourceManager.GetString("_166", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _167() As String
            Get
                Return ResourceManager.GetString("_167", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _168() As String
            Get
                Return ResourceManager.GetString("_168", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _169() As String
            Get
                Return ResourceManager.GetString("_169", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _170() As String
            Get
                Return ResourceManager.GetString("_170", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _171() As String
            Get
                Return ResourceManager.GetString("_171", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _172() As String
            Get
                Return ResourceManager.GetString("_172", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _173() As String
            Get
                Return ResourceManager.GetString("_173", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _174() As String
            Get
                Return ResourceManager.GetString("_174", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _175() As String
            Get
                Return ResourceManager.GetString("_175", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _176() As String
            Get
                Return ResourceManager.GetString("_176", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _177() As String
            Get
                Return ResourceManager.GetString("_177", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _178() As String
            Get
                Return ResourceManager.GetString("_178", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _179() As String
            Get
                Return ResourceManager.GetString("_179", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _180() As String
            Get
                Return ResourceManager.GetString("_180", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _181() As String
            Get
                Return ResourceManager.GetString("_181", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _182() As String
            Get
                Return ResourceManager.GetString("_182", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _183() As String
            Get
                Return ResourceManager.GetString("_183", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _184() As String
            Get
                Return ResourceManager.GetString("_184", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _185() As String
            Get
                Return ResourceManager.GetString("_185", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _186() As String
            Get
                Return ResourceManager.GetString("_186", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _187() As String
            Get
                Return ResourceManager.GetString("_187", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _188() As String
            Get
                Return ResourceManager.GetString("_188", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _189() As String
            Get
                Return ResourceManager.GetString("_189", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _190() As String
            Get
                Return ResourceManager.GetString("_190", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _191() As String
            Get
                Return ResourceManager.GetString("_191", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _192() As String
            Get
                Return ResourceManager.GetString("_192", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _193() As String
            Get
                Return ResourceManager.GetString("_193", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _194() As String
            Get
                Return ResourceManager.GetString("_194", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _195() As String
            Get
                Return ResourceManager.GetString("_195", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _196() As String
            Get
                Return ResourceManager.GetString("_196", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _197() As String
            Get
                Return ResourceManager.GetString("_197", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _198() As String
            Get
                Return ResourceManager.GetString("_198", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _199() As String
            Get
                Return ResourceManager.GetString("_199", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _1998() As String
            Get
                Return ResourceManager.GetString("_1998", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _1999() As String
            Get
                Return ResourceManager.GetString("_1999", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _20() As String
            Get
                Return ResourceManager.GetString("_20", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _200() As String
            Get
                Return ResourceManager.GetString("_200", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2000() As String
            Get
                Return ResourceManager.GetString("_2000", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2001() As String
            Get
                Return ResourceManager.GetString("_2001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2002() As String
            Get
                Return ResourceManager.GetString("_2002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2003() As String
            Get
                Return ResourceManager.GetString("_2003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2004() As String
            Get
                Return ResourceManager.GetString("_2004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2005() As String
            Get
                Return ResourceManager.GetString("_2005", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2006() As String
            Get
                Return ResourceManager.GetString("_2006", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2007() As String
            Get
                Return ResourceManager.GetString("_2007", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2008() As String
            Get
                Return ResourceManager.GetString("_2008", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2009() As String
            Get
                Return ResourceManager.GetString("_2009", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _201() As String
            Get
                Return ResourceManager.GetString("_201", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2010() As String
            Get
                Return ResourceManager.GetString("_2010", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2011() As String
            Get
                Return ResourceManager.GetString("_2011", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2012() As String
            Get
                Return ResourceManager.GetString("_2012", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2013() As String
            Get
                Return ResourceManager.GetString("_2013", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2014() As String
            Get
                Return ResourceManager.GetString("_2014", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2015() As String
            Get
                Return ResourceManager.GetString("_2015", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2016() As String
            Get
                Return ResourceManager.GetString("_2016", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2017() As String
            Get
                Return ResourceManager.GetString("_2017", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2018() As String
            Get
                Return ResourceManager.GetString("_2018", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2019() As String
            Get
                Return ResourceManager.GetString("_2019", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _202() As String
            Get
                Return ResourceManager.GetString("_202", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2020() As String
            Get
                Return ResourceManager.GetString("_2020", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2021() As String
            Get
                Return ResourceManager.GetString("_2021", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2022() As String
            Get
                Return ResourceManager.GetString("_2022", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2023() As String
            Get
                Return ResourceManager.GetString("_2023", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2024() As String
            Get
                Return ResourceManager.GetString("_2024", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2025() As String
            Get
                Return ResourceManager.GetString("_2025", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2026() As String
            Get
                Return ResourceManager.GetString("_2026", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2027() As String
            Get
                Return ResourceManager.GetString("_2027", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2028() As String
            Get
                Return ResourceManager.GetString("_2028", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2029() As String
            Get
                Return ResourceManager.GetString("_2029", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _203() As String
            Get
                Return ResourceManager.GetString("_203", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2030() As String
            Get
                Return ResourceManager.GetString("_2030", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2031() As String
            Get
                Return ResourceManager.GetString("_2031", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2032() As String
            Get
                Return ResourceManager.GetString("_2032", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2033() As String
            Get
                Return ResourceManager.GetString("_2033", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _2034() As String
            Get
                Return ResourceManager.GetString("_2034", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _204() As String
            Get
                Return ResourceManager.GetString("_204", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _205() As String
            Get
                Return ResourceManager.GetString("_205", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _206() As String
            Get
                Return ResourceManager.GetString("_206", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _207() As String
            Get
                Return ResourceManager.GetString("_207", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _208() As String
            Get
                Return ResourceManager.GetString("_208", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _209() As String
            Get
                Return ResourceManager.GetString("_209", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _21() As String
            Get
                Return ResourceManager.GetString("_21", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _210() As String
            Get
                Return ResourceManager.GetString("_210", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _211() As String
            Get
                Return ResourceManager.GetString("_211", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _212() As String
            Get
                Return ResourceManager.GetString("_212", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _213() As String
            Get
                Return ResourceManager.GetString("_213", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _214() As String
            Get
                Return ResourceManager.GetString("_214", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _215() As String
            Get
                Return ResourceManager.GetString("_215", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _216() As String
            Get
                Return ResourceManager.GetString("_216", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _217() As String
            Get
                Return ResourceManager.GetString("_217", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _218() As String
            Get
                Return ResourceManager.GetString("_218", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _219() As String
            Get
                Return ResourceManager.GetString("_219", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _22() As String
            Get
                Return ResourceManager.GetString("_22", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _220() As String
            Get
                Return ResourceManager.GetString("_220", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _221() As String
            Get
                Return ResourceManager.GetString("_221", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _222() As String
            Get
                Return ResourceManager.GetString("_222", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _223() As String
            Get
                Return ResourceManager.GetString("_223", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _224() As String
            Get
                Return ResourceManager.GetString("_224", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _225() As String
            Get
                Return ResourceManager.GetString("_225", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _226() As String
            Get
                Return ResourceManager.GetString("_226", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _227() As String
            Get
                Return ResourceManager.GetString("_227", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _228() As String
            Get
                Return ResourceManager.GetString("_228", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _229() As String
            Get
                Return ResourceManager.GetString("_229", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _230() As String
            Get
                Return ResourceManager.GetString("_230", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _231() As String
            Get
                Return ResourceManager.GetString("_231", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _232() As String
            Get
                Return ResourceManager.GetString("_232", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _233() As String
            Get
                Return ResourceManager.GetString("_233", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _234() As String
            Get
                Return ResourceManager.GetString("_234", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _235() As String
            Get
                Return ResourceManager.GetString("_235", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _236() As String
            Get
                Return ResourceManager.GetString("_236", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _237() As String
            Get
                Return ResourceManager.GetString("_237", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _238() As String
            Get
                Return ResourceManager.GetString("_238", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _239() As String
            Get
                Return ResourceManager.GetString("_239", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _240() As String
            Get
                Return ResourceManager.GetString("_240", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _241() As String
            Get
                Return ResourceManager.GetString("_241", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _242() As String
            Get
                Return ResourceManager.GetString("_242", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _243() As String
            Get
                Return ResourceManager.GetString("_243", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _244() As String
            Get
                Return ResourceManager.GetString("_244", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _245() As String
            Get
                Return ResourceManager.GetString("_245", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _246() As String
            Get
                Return ResourceManager.GetString("_246", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _247() As String
            Get
                Return ResourceManager.GetString("_247", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _248() As String
            Get
                Return ResourceManager.GetString("_248", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _249() As String
            Get
                Return ResourceManager.GetString("_249", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _250() As String
            Get
                Return ResourceManager.GetString("_250", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _251() As String
            Get
                Return ResourceManager.GetString("_251", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _252() As String
            Get
                Return ResourceManager.GetString("_252", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _253() As String
            Get
                Return ResourceManager.GetString("_253", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _254() As String
            Get
                Return ResourceManager.GetString("_254", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _255() As String
            Get
                Return ResourceManager.GetString("_255", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _256() As String
            Get
                Return ResourceManager.GetString("_256", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _257() As String
            Get
                Return ResourceManager.GetString("_257", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _258() As String
            Get
                Return ResourceManager.GetString("_258", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _259() As String
            Get
                Return ResourceManager.GetString("_259", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _260() As String
            Get
                Return ResourceManager.GetString("_260", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _261() As String
            Get
                Return ResourceManager.GetString("_261", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _262() As String
            Get
                Return ResourceManager.GetString("_262", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _263() As String
            Get
                Return ResourceManager.GetString("_263", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _264() As String
            Get
                Return ResourceManager.GetString("_264", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _265() As String
            Get
                Return ResourceManager.GetString("_265", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _266() As String
            Get
                Return ResourceManager.GetString("_266", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _267() As String
            Get
                Return ResourceManager.GetString("_267", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _268() As String
            Get
                Return ResourceManager.GetString("_268", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _269() As String
            Get
                Return ResourceManager.GetString("_269", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _270() As String
            Get
                Return ResourceManager.GetString("_270", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _271() As String
            Get
                Return ResourceManager.GetString("_271", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _272() As String
            Get
                Return ResourceManager.GetString("_272", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _273() As String
            Get
                Return ResourceManager.GetString("_273", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _274() As String
            Get
                Return ResourceManager.GetString("_274", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _275() As String
            Get
                Return ResourceManager.GetString("_275", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _276() As String
            Get
                Return ResourceManager.GetString("_276", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _277() As String
            Get
                Return ResourceManager.GetString("_277", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _278() As String
            Get
                Return ResourceManager.GetString("_278", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _279() As String
            Get
                Return ResourceManager.GetString("_279", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _280() As String
            Get
                Return ResourceManager.GetString("_280", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _281() As String
            Get
                Return ResourceManager.GetString("_281", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _282() As String
            Get
                Return ResourceManager.GetString("_282", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _283() As String
            Get
                Return ResourceManager.GetString("_283", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _284() As String
            Get
                Return ResourceManager.GetString("_284", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _285() As String
            Get
                Return ResourceManager.GetString("_285", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _286() As String
            Get
                Return ResourceManager.GetString("_286", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _287() As String
            Get
                Return ResourceManager.GetString("_287", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _288() As String
            Get
                Return ResourceManager.GetString("_288", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _289() As String
            Get
                Return ResourceManager.GetString("_289", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _290() As String
            Get
                Return ResourceManager.GetString("_290", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _291() As String
            Get
                Return ResourceManager.GetString("_291", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _292() As String
            Get
                Return ResourceManager.GetString("_292", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _293() As String
            Get
                Return ResourceManager.GetString("_293", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _294() As String
            Get
                Return ResourceManager.GetString("_294", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _295() As String
            Get
                Return ResourceManager.GetString("_295", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _296() As String
            Get
                Return ResourceManager.GetString("_296", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _297() As String
            Get
                Return ResourceManager.GetString("_297", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _298() As String
            Get
                Return ResourceManager.GetString("_298", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _299() As String
            Get
                Return ResourceManager.GetString("_299", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3000() As String
            Get
                Return ResourceManager.GetString("_3000", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3001() As String
            Get
                Return ResourceManager.GetString("_3001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3002() As String
            Get
                Return ResourceManager.GetString("_3002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3003() As String
            Get
                Return ResourceManager.GetString("_3003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3004() As String
            Get
                Return ResourceManager.GetString("_3004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3005() As String
            Get
                Return ResourceManager.GetString("_3005", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3006() As String
            Get
                Return ResourceManager.GetString("_3006", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3007() As String
            Get
                Return ResourceManager.GetString("_3007", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3008() As String
            Get
                Return ResourceManager.GetString("_3008", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3009() As String
            Get
                Return ResourceManager.GetString("_3009", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3010() As String
            Get
                Return ResourceManager.GetString("_3010", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3011() As String
            Get
                Return ResourceManager.GetString("_3011", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3012() As String
            Get
                Return ResourceManager.GetString("_3012", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3013() As String
            Get
                Return ResourceManager.GetString("_3013", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3014() As String
            Get
                Return ResourceManager.GetString("_3014", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3015() As String
            Get
                Return ResourceManager.GetString("_3015", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3016() As String
            Get
                Return ResourceManager.GetString("_3016", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3017() As String
            Get
                Return ResourceManager.GetString("_3017", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3018() As String
            Get
                Return ResourceManager.GetString("_3018", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3019() As String
            Get
                Return ResourceManager.GetString("_3019", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3020() As String
            Get
                Return ResourceManager.GetString("_3020", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3021() As String
            Get
                Return ResourceManager.GetString("_3021", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3022() As String
            Get
                Return ResourceManager.GetString("_3022", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3023() As String
            Get
                Return ResourceManager.GetString("_3023", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3024() As String
            Get
                Return ResourceManager.GetString("_3024", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3025() As String
            Get
                Return ResourceManager.GetString("_3025", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3026() As String
            Get
                Return ResourceManager.GetString("_3026", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3027() As String
            Get
                Return ResourceManager.GetString("_3027", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3028() As String
            Get
                Return ResourceManager.GetString("_3028", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3029() As String
            Get
                Return ResourceManager.GetString("_3029", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3030() As String
            Get
                Return ResourceManager.GetString("_3030", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3031() As String
            Get
                Return ResourceManager.GetString("_3031", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3032() As String
            Get
                Return ResourceManager.GetString("_3032", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3033() As String
            Get
                Return ResourceManager.GetString("_3033", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3034() As String
            Get
                Return ResourceManager.GetString("_3034", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3035() As String
            Get
                Return ResourceManager.GetString("_3035", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3036() As String
            Get
                Return ResourceManager.GetString("_3036", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3037() As String
            Get
                Return ResourceManager.GetString("_3037", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3038() As String
            Get
                Return ResourceManager.GetString("_3038", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3039() As String
            Get
                Return ResourceManager.GetString("_3039", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3040() As String
            Get
                Return ResourceManager.GetString("_3040", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3041() As String
            Get
                Return ResourceManager.GetString("_3041", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3042() As String
            Get
                Return ResourceManager.GetString("_3042", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3043() As String
            Get
                Return ResourceManager.GetString("_3043", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3044() As String
            Get
                Return ResourceManager.GetString("_3044", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3045() As String
            Get
                Return ResourceManager.GetString("_3045", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3046() As String
            Get
                Return ResourceManager.GetString("_3046", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3047() As String
            Get
                Return ResourceManager.GetString("_3047", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3048() As String
            Get
                Return ResourceManager.GetString("_3048", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3049() As String
            Get
                Return ResourceManager.GetString("_3049", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3050() As String
            Get
                Return ResourceManager.GetString("_3050", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3051() As String
            Get
                Return ResourceManager.GetString("_3051", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3052() As String
            Get
                Return ResourceManager.GetString("_3052", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3053() As String
            Get
                Return ResourceManager.GetString("_3053", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3054() As String
            Get
                Return ResourceManager.GetString("_3054", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3055() As String
            Get
                Return ResourceManager.GetString("_3055", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3056() As String
            Get
                Return ResourceManager.GetString("_3056", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3057() As String
            Get
                Return ResourceManager.GetString("_3057", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3058() As String
            Get
                Return ResourceManager.GetString("_3058", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3059() As String
            Get
                Return ResourceManager.GetString("_3059", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3060() As String
            Get
                Return ResourceManager.GetString("_3060", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3061() As String
            Get
                Return ResourceManager.GetString("_3061", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3062() As String
            Get
                Return ResourceManager.GetString("_3062", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3063() As String
            Get
                Return ResourceManager.GetString("_3063", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3064() As String
            Get
                Return ResourceManager.GetString("_3064", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3065() As String
            Get
                Return ResourceManager.GetString("_3065", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3066() As String
            Get
                Return ResourceManager.GetString("_3066", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3067() As String
            Get
                Return ResourceManager.GetString("_3067", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3068() As String
            Get
                Return ResourceManager.GetString("_3068", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3069() As String
            Get
                Return ResourceManager.GetString("_3069", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3070() As String
            Get
                Return ResourceManager.GetString("_3070", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3071() As String
            Get
                Return ResourceManager.GetString("_3071", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3072() As String
            Get
                Return ResourceManager.GetString("_3072", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3073() As String
            Get
                Return ResourceManager.GetString("_3073", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3074() As String
            Get
                Return ResourceManager.GetString("_3074", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3075() As String
            Get
                Return ResourceManager.GetString("_3075", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3076() As String
            Get
                Return ResourceManager.GetString("_3076", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3077() As String
            Get
                Return ResourceManager.GetString("_3077", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3078() As String
            Get
                Return ResourceManager.GetString("_3078", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3079() As String
            Get
                Return ResourceManager.GetString("_3079", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3080() As String
            Get
                Return ResourceManager.GetString("_3080", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3081() As String
            Get
                Return ResourceManager.GetString("_3081", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3082() As String
            Get
                Return ResourceManager.GetString("_3082", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3083() As String
            Get
                Return ResourceManager.GetString("_3083", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3084() As String
            Get
                Return ResourceManager.GetString("_3084", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3085() As String
            Get
                Return ResourceManager.GetString("_3085", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3086() As String
            Get
                Return ResourceManager.GetString("_3086", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _3087() As String
            Get
                Return ResourceManager.GetString("_3087", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4000() As String
            Get
                Return ResourceManager.GetString("_4000", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4001() As String
            Get
                Return ResourceManager.GetString("_4001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4002() As String
            Get
                Return ResourceManager.GetString("_4002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4003() As String
            Get
                Return ResourceManager.GetString("_4003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4004() As String
            Get
                Return ResourceManager.GetString("_4004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4005() As String
            Get
                Return ResourceManager.GetString("_4005", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4006() As String
            Get
                Return ResourceManager.GetString("_4006", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4007() As String
            Get
                Return ResourceManager.GetString("_4007", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4008() As String
            Get
                Return ResourceManager.GetString("_4008", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4009() As String
            Get
                Return ResourceManager.GetString("_4009", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _401() As String
            Get
                Return ResourceManager.GetString("_401", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4010() As String
            Get
                Return ResourceManager.GetString("_4010", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4011() As String
            Get
                Return ResourceManager.GetString("_4011", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4012() As String
            Get
                Return ResourceManager.GetString("_4012", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4013() As String
            Get
                Return ResourceManager.GetString("_4013", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4014() As String
            Get
                Return ResourceManager.GetString("_4014", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4015() As String
            Get
                Return ResourceManager.GetString("_4015", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4016() As String
            Get
                Return ResourceManager.GetString("_4016", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4017() As String
            Get
                Return ResourceManager.GetString("_4017", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4018() As String
            Get
                Return ResourceManager.GetString("_4018", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4019() As String
            Get
                Return ResourceManager.GetString("_4019", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _402() As String
            Get
                Return ResourceManager.GetString("_402", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4020() As String
            Get
                Return ResourceManager.GetString("_4020", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4021() As String
            Get
                Return ResourceManager.GetString("_4021", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4022() As String
            Get
                Return ResourceManager.GetString("_4022", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4023() As String
            Get
                Return ResourceManager.GetString("_4023", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4024() As String
            Get
                Return ResourceManager.GetString("_4024", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4025() As String
            Get
                Return ResourceManager.GetString("_4025", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4026() As String
            Get
                Return ResourceManager.GetString("_4026", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4027() As String
            Get
                Return ResourceManager.GetString("_4027", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4028() As String
            Get
                Return ResourceManager.GetString("_4028", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4029() As String
            Get
                Return ResourceManager.GetString("_4029", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _403() As String
            Get
                Return ResourceManager.GetString("_403", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4030() As String
            Get
                Return ResourceManager.GetString("_4030", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4031() As String
            Get
                Return ResourceManager.GetString("_4031", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4032() As String
            Get
                Return ResourceManager.GetString("_4032", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4033() As String
            Get
                Return ResourceManager.GetString("_4033", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4034() As String
            Get
                Return ResourceManager.GetString("_4034", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4035() As String
            Get
                Return ResourceManager.GetString("_4035", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4036() As String
            Get
                Return ResourceManager.GetString("_4036", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4037() As String
            Get
                Return ResourceManager.GetString("_4037", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4038() As String
            Get
                Return ResourceManager.GetString("_4038", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4039() As String
            Get
                Return ResourceManager.GetString("_4039", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _404() As String
            Get
                Return ResourceManager.GetString("_404", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4040() As String
            Get
                Return ResourceManager.GetString("_4040", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4041() As String
            Get
                Return ResourceManager.GetString("_4041", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4042() As String
            Get
                Return ResourceManager.GetString("_4042", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4043() As String
            Get
                Return ResourceManager.GetString("_4043", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4044() As String
            Get
                Return ResourceManager.GetString("_4044", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4045() As String
            Get
                Return ResourceManager.GetString("_4045", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4046() As String
            Get
                Return ResourceManager.GetString("_4046", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4047() As String
            Get
                Return ResourceManager.GetString("_4047", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4048() As String
            Get
                Return ResourceManager.GetString("_4048", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4049() As String
            Get
                Return ResourceManager.GetString("_4049", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _405() As String
            Get
                Return ResourceManager.GetString("_405", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4050() As String
            Get
                Return ResourceManager.GetString("_4050", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4051() As String
            Get
                Return ResourceManager.GetString("_4051", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4052() As String
            Get
                Return ResourceManager.GetString("_4052", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4053() As String
            Get
                Return ResourceManager.GetString("_4053", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4054() As String
            Get
                Return ResourceManager.GetString("_4054", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4055() As String
            Get
                Return ResourceManager.GetString("_4055", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4056() As String
            Get
                Return ResourceManager.GetString("_4056", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4057() As String
            Get
                Return ResourceManager.GetString("_4057", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4058() As String
            Get
                Return ResourceManager.GetString("_4058", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4059() As String
            Get
                Return ResourceManager.GetString("_4059", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _406() As String
            Get
                Return ResourceManager.GetString("_406", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4060() As String
            Get
                Return ResourceManager.GetString("_4060", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4061() As String
            Get
                Return ResourceManager.GetString("_4061", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4062() As String
            Get
                Return ResourceManager.GetString("_4062", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4063() As String
            Get
                Return ResourceManager.GetString("_4063", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4064() As String
            Get
                Return ResourceManager.GetString("_4064", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4065() As String
            Get
                Return ResourceManager.GetString("_4065", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4066() As String
            Get
                Return ResourceManager.GetString("_4066", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4067() As String
            Get
                Return ResourceManager.GetString("_4067", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4068() As String
            Get
                Return ResourceManager.GetString("_4068", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4069() As String
            Get
                Return ResourceManager.GetString("_4069", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _407() As String
            Get
                Return ResourceManager.GetString("_407", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4070() As String
            Get
                Return ResourceManager.GetString("_4070", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4071() As String
            Get
                Return ResourceManager.GetString("_4071", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4072() As String
            Get
                Return ResourceManager.GetString("_4072", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4073() As String
            Get
                Return ResourceManager.GetString("_4073", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4074() As String
            Get
                Return ResourceManager.GetString("_4074", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4075() As String
            Get
                Return ResourceManager.GetString("_4075", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4076() As String
            Get
                Return ResourceManager.GetString("_4076", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4077() As String
            Get
                Return ResourceManager.GetString("_4077", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4078() As String
            Get
                Return ResourceManager.GetString("_4078", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4079() As String
            Get
                Return ResourceManager.GetString("_4079", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _408() As String
            Get
                Return ResourceManager.GetString("_408", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4080() As String
            Get
                Return ResourceManager.GetString("_4080", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4081() As String
            Get
                Return ResourceManager.GetString("_4081", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4082() As String
            Get
                Return ResourceManager.GetString("_4082", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4083() As String
            Get
                Return ResourceManager.GetString("_4083", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4084() As String
            Get
                Return ResourceManager.GetString("_4084", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4085() As String
            Get
                Return ResourceManager.GetString("_4085", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4086() As String
            Get
                Return ResourceManager.GetString("_4086", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4087() As String
            Get
                Return ResourceManager.GetString("_4087", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4088() As String
            Get
                Return ResourceManager.GetString("_4088", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4089() As String
            Get
                Return ResourceManager.GetString("_4089", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _409() As String
            Get
                Return ResourceManager.GetString("_409", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4090() As String
            Get
                Return ResourceManager.GetString("_4090", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4091() As String
            Get
                Return ResourceManager.GetString("_4091", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4092() As String
            Get
                Return ResourceManager.GetString("_4092", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4093() As String
            Get
                Return ResourceManager.GetString("_4093", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4094() As String
            Get
                Return ResourceManager.GetString("_4094", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4095() As String
            Get
                Return ResourceManager.GetString("_4095", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4096() As String
            Get
                Return ResourceManager.GetString("_4096", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4097() As String
            Get
                Return ResourceManager.GetString("_4097", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4098() As String
            Get
                Return ResourceManager.GetString("_4098", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4099() As String
            Get
                Return ResourceManager.GetString("_4099", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _410() As String
            Get
                Return ResourceManager.GetString("_410", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4100() As String
            Get
                Return ResourceManager.GetString("_4100", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4101() As String
            Get
                Return ResourceManager.GetString("_4101", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4102() As String
            Get
                Return ResourceManager.GetString("_4102", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4103() As String
            Get
                Return ResourceManager.GetString("_4103", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4104() As String
            Get
                Return ResourceManager.GetString("_4104", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4105() As String
            Get
                Return ResourceManager.GetString("_4105", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4106() As String
            Get
                Return ResourceManager.GetString("_4106", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4107() As String
            Get
                Return ResourceManager.GetString("_4107", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4108() As String
            Get
                Return ResourceManager.GetString("_4108", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4109() As String
            Get
                Return ResourceManager.GetString("_4109", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _411() As String
            Get
                Return ResourceManager.GetString("_411", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4110() As String
            Get
                Return ResourceManager.GetString("_4110", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4111() As String
            Get
                Return ResourceManager.GetString("_4111", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4112() As String
            Get
                Return ResourceManager.GetString("_4112", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4113() As String
            Get
                Return ResourceManager.GetString("_4113", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4114() As String
            Get
                Return ResourceManager.GetString("_4114", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4115() As String
            Get
                Return ResourceManager.GetString("_4115", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4116() As String
            Get
                Return ResourceManager.GetString("_4116", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4117() As String
            Get
                Return ResourceManager.GetString("_4117", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4118() As String
            Get
                Return ResourceManager.GetString("_4118", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4119() As String
            Get
                Return ResourceManager.GetString("_4119", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _412() As String
            Get
                Return ResourceManager.GetString("_412", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4120() As String
            Get
                Return ResourceManager.GetString("_4120", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4121() As String
            Get
                Return ResourceManager.GetString("_4121", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4122() As String
            Get
                Return ResourceManager.GetString("_4122", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4123() As String
            Get
                Return ResourceManager.GetString("_4123", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4124() As String
            Get
                Return ResourceManager.GetString("_4124", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4125() As String
            Get
                Return ResourceManager.GetString("_4125", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4126() As String
            Get
                Return ResourceManager.GetString("_4126", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4127() As String
            Get
                Return ResourceManager.GetString("_4127", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4128() As String
            Get
                Return ResourceManager.GetString("_4128", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4129() As String
            Get
                Return ResourceManager.GetString("_4129", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _413() As String
            Get
                Return ResourceManager.GetString("_413", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4130() As String
            Get
                Return ResourceManager.GetString("_4130", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4131() As String
            Get
                Return ResourceManager.GetString("_4131", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4132() As String
            Get
                Return ResourceManager.GetString("_4132", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4133() As String
            Get
                Return ResourceManager.GetString("_4133", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4134() As String
            Get
                Return ResourceManager.GetString("_4134", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4135() As String
            Get
                Return ResourceManager.GetString("_4135", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4136() As String
            Get
                Return ResourceManager.GetString("_4136", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4137() As String
            Get
                Return ResourceManager.GetString("_4137", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4138() As String
            Get
                Return ResourceManager.GetString("_4138", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4139() As String
            Get
                Return ResourceManager.GetString("_4139", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _414() As String
            Get
                Return ResourceManager.GetString("_414", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4140() As String
            Get
                Return ResourceManager.GetString("_4140", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4141() As String
            Get
                Return ResourceManager.GetString("_4141", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4142() As String
            Get
                Return ResourceManager.GetString("_4142", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4143() As String
            Get
                Return ResourceManager.GetString("_4143", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4144() As String
            Get
                Return ResourceManager.GetString("_4144", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4145() As String
            Get
                Return ResourceManager.GetString("_4145", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4146() As String
            Get
                Return ResourceManager.GetString("_4146", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4147() As String
            Get
                Return ResourceManager.GetString("_4147", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4148() As String
            Get
                Return ResourceManager.GetString("_4148", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4149() As String
            Get
                Return ResourceManager.GetString("_4149", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _415() As String
            Get
                Return ResourceManager.GetString("_415", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4150() As String
            Get
                Return ResourceManager.GetString("_4150", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4151() As String
            Get
                Return ResourceManager.GetString("_4151", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4152() As String
            Get
                Return ResourceManager.GetString("_4152", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4153() As String
            Get
                Return ResourceManager.GetString("_4153", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4154() As String
            Get
                Return ResourceManager.GetString("_4154", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4155() As String
            Get
                Return ResourceManager.GetString("_4155", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4156() As String
            Get
                Return ResourceManager.GetString("_4156", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4157() As String
            Get
                Return ResourceManager.GetString("_4157", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4158() As String
            Get
                Return ResourceManager.GetString("_4158", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4159() As String
            Get
                Return ResourceManager.GetString("_4159", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _416() As String
            Get
                Return ResourceManager.GetString("_416", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4160() As String
            Get
                Return ResourceManager.GetString("_4160", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4161() As String
            Get
                Return ResourceManager.GetString("_4161", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4162() As String
            Get
                Return ResourceManager.GetString("_4162", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4163() As String
            Get
                Return ResourceManager.GetString("_4163", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4164() As String
            Get
                Return ResourceManager.GetString("_4164", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4165() As String
            Get
                Return ResourceManager.GetString("_4165", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4166() As String
            Get
                Return ResourceManager.GetString("_4166", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4167() As String
            Get
                Return ResourceManager.GetString("_4167", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4168() As String
            Get
                Return ResourceManager.GetString("_4168", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4169() As String
            Get
                Return ResourceManager.GetString("_4169", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4170() As String
            Get
                Return ResourceManager.GetString("_4170", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4171() As String
            Get
                Return ResourceManager.GetString("_4171", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4172() As String
            Get
                Return ResourceManager.GetString("_4172", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4173() As String
            Get
                Return ResourceManager.GetString("_4173", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4174() As String
            Get
                Return ResourceManager.GetString("_4174", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4175() As String
            Get
                Return ResourceManager.GetString("_4175", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4176() As String
            Get
                Return ResourceManager.GetString("_4176", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4177() As String
            Get
                Return ResourceManager.GetString("_4177", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4178() As String
            Get
                Return ResourceManager.GetString("_4178", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4179() As String
            Get
                Return ResourceManager.GetString("_4179", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4180() As String
            Get
                Return ResourceManager.GetString("_4180", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4181() As String
            Get
                Return ResourceManager.GetString("_4181", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4182() As String
            Get
                Return ResourceManager.GetString("_4182", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4183() As String
            Get
                Return ResourceManager.GetString("_4183", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4184() As String
            Get
                Return ResourceManager.GetString("_4184", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4185() As String
            Get
                Return ResourceManager.GetString("_4185", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4186() As String
            Get
                Return ResourceManager.GetString("_4186", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4187() As String
            Get
                Return ResourceManager.GetString("_4187", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4188() As String
            Get
                Return ResourceManager.GetString("_4188", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4189() As String
            Get
                Return ResourceManager.GetString("_4189", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4190() As String
            Get
                Return ResourceManager.GetString("_4190", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4191() As String
            Get
                Return ResourceManager.GetString("_4191", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4192() As String
            Get
                Return ResourceManager.GetString("_4192", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4193() As String
            Get
                Return ResourceManager.GetString("_4193", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4194() As String
            Get
                Return ResourceManager.GetString("_4194", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4195() As String
            Get
                Return ResourceManager.GetString("_4195", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4196() As String
            Get
                Return ResourceManager.GetString("_4196", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4197() As String
            Get
                Return ResourceManager.GetString("_4197", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4198() As String
            Get
                Return ResourceManager.GetString("_4198", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4199() As String
            Get
                Return ResourceManager.GetString("_4199", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4200() As String
            Get
                Return ResourceManager.GetString("_4200", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4201() As String
            Get
                Return ResourceManager.GetString("_4201", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4202() As String
            Get
                Return ResourceManager.GetString("_4202", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4203() As String
            Get
                Return ResourceManager.GetString("_4203", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4204() As String
            Get
                Return ResourceManager.GetString("_4204", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4205() As String
            Get
                Return ResourceManager.GetString("_4205", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4206() As String
            Get
                Return ResourceManager.GetString("_4206", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4207() As String
            Get
                Return ResourceManager.GetString("_4207", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4208() As String
            Get
                Return ResourceManager.GetString("_4208", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4209() As String
            Get
                Return ResourceManager.GetString("_4209", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _421() As String
            Get
                Return ResourceManager.GetString("_421", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4210() As String
            Get
                Return ResourceManager.GetString("_4210", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4211() As String
            Get
                Return ResourceManager.GetString("_4211", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4212() As String
            Get
                Return ResourceManager.GetString("_4212", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4213() As String
            Get
                Return ResourceManager.GetString("_4213", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4214() As String
            Get
                Return ResourceManager.GetString("_4214", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4215() As String
            Get
                Return ResourceManager.GetString("_4215", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4216() As String
            Get
                Return ResourceManager.GetString("_4216", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4217() As String
            Get
                Return ResourceManager.GetString("_4217", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4218() As String
            Get
                Return ResourceManager.GetString("_4218", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4219() As String
            Get
                Return ResourceManager.GetString("_4219", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _422() As String
            Get
                Return ResourceManager.GetString("_422", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4220() As String
            Get
                Return ResourceManager.GetString("_4220", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4221() As String
            Get
                Return ResourceManager.GetString("_4221", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4222() As String
            Get
                Return ResourceManager.GetString("_4222", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4223() As String
            Get
                Return ResourceManager.GetString("_4223", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4224() As String
            Get
                Return ResourceManager.GetString("_4224", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4225() As String
            Get
                Return ResourceManager.GetString("_4225", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4226() As String
            Get
                Return ResourceManager.GetString("_4226", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4227() As String
            Get
                Return ResourceManager.GetString("_4227", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4228() As String
            Get
                Return ResourceManager.GetString("_4228", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4229() As String
            Get
                Return ResourceManager.GetString("_4229", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _423() As String
            Get
                Return ResourceManager.GetString("_423", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4230() As String
            Get
                Return ResourceManager.GetString("_4230", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4231() As String
            Get
                Return ResourceManager.GetString("_4231", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4232() As String
            Get
                Return ResourceManager.GetString("_4232", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4233() As String
            Get
                Return ResourceManager.GetString("_4233", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4234() As String
            Get
                Return ResourceManager.GetString("_4234", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4235() As String
            Get
                Return ResourceManager.GetString("_4235", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4236() As String
            Get
                Return ResourceManager.GetString("_4236", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4237() As String
            Get
                Return ResourceManager.GetString("_4237", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4238() As String
            Get
                Return ResourceManager.GetString("_4238", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4239() As String
            Get
                Return ResourceManager.GetString("_4239", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _424() As String
            Get
                Return ResourceManager.GetString("_424", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4240() As String
            Get
                Return ResourceManager.GetString("_4240", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4241() As String
            Get
                Return ResourceManager.GetString("_4241", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4242() As String
            Get
                Return ResourceManager.GetString("_4242", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4243() As String
            Get
                Return ResourceManager.GetString("_4243", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4244() As String
            Get
                Return ResourceManager.GetString("_4244", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4245() As String
            Get
                Return ResourceManager.GetString("_4245", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4246() As String
            Get
                Return ResourceManager.GetString("_4246", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4247() As String
            Get
                Return ResourceManager.GetString("_4247", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4248() As String
            Get
                Return ResourceManager.GetString("_4248", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4249() As String
            Get
                Return ResourceManager.GetString("_4249", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _425() As String
            Get
                Return ResourceManager.GetString("_425", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4250() As String
            Get
                Return ResourceManager.GetString("_4250", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4251() As String
            Get
                Return ResourceManager.GetString("_4251", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4252() As String
            Get
                Return ResourceManager.GetString("_4252", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4253() As String
            Get
                Return ResourceManager.GetString("_4253", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4254() As String
            Get
                Return ResourceManager.GetString("_4254", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4255() As String
            Get
                Return ResourceManager.GetString("_4255", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4256() As String
            Get
                Return ResourceManager.GetString("_4256", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _426() As String
            Get
                Return ResourceManager.GetString("_426", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _430() As String
            Get
                Return ResourceManager.GetString("_430", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _431() As String
            Get
                Return ResourceManager.GetString("_431", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _432() As String
            Get
                Return ResourceManager.GetString("_432", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _433() As String
            Get
                Return ResourceManager.GetString("_433", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _434() As String
            Get
                Return ResourceManager.GetString("_434", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _435() As String
            Get
                Return ResourceManager.GetString("_435", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _436() As String
            Get
                Return ResourceManager.GetString("_436", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _437() As String
            Get
                Return ResourceManager.GetString("_437", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _438() As String
            Get
                Return ResourceManager.GetString("_438", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _439() As String
            Get
                Return ResourceManager.GetString("_439", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _440() As String
            Get
                Return ResourceManager.GetString("_440", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _441() As String
            Get
                Return ResourceManager.GetString("_441", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _442() As String
            Get
                Return ResourceManager.GetString("_442", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _443() As String
            Get
                Return ResourceManager.GetString("_443", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _444() As String
            Get
                Return ResourceManager.GetString("_444", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _445() As String
            Get
                Return ResourceManager.GetString("_445", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4500() As String
            Get
                Return ResourceManager.GetString("_4500", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4501() As String
            Get
                Return ResourceManager.GetString("_4501", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4502() As String
            Get
                Return ResourceManager.GetString("_4502", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4503() As String
            Get
                Return ResourceManager.GetString("_4503", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4504() As String
            Get
                Return ResourceManager.GetString("_4504", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4505() As String
            Get
                Return ResourceManager.GetString("_4505", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4506() As String
            Get
                Return ResourceManager.GetString("_4506", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4507() As String
            Get
                Return ResourceManager.GetString("_4507", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4508() As String
            Get
                Return ResourceManager.GetString("_4508", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4509() As String
            Get
                Return ResourceManager.GetString("_4509", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _451() As String
            Get
                Return ResourceManager.GetString("_451", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4510() As String
            Get
                Return ResourceManager.GetString("_4510", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4511() As String
            Get
                Return ResourceManager.GetString("_4511", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4512() As String
            Get
                Return ResourceManager.GetString("_4512", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4513() As String
            Get
                Return ResourceManager.GetString("_4513", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4514() As String
            Get
                Return ResourceManager.GetString("_4514", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4515() As String
            Get
                Return ResourceManager.GetString("_4515", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4516() As String
            Get
                Return ResourceManager.GetString("_4516", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4517() As String
            Get
                Return ResourceManager.GetString("_4517", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4518() As String
            Get
                Return ResourceManager.GetString("_4518", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4519() As String
            Get
                Return ResourceManager.GetString("_4519", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _452() As String
            Get
                Return ResourceManager.GetString("_452", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4520() As String
            Get
                Return ResourceManager.GetString("_4520", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4521() As String
            Get
                Return ResourceManager.GetString("_4521", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4522() As String
            Get
                Return ResourceManager.GetString("_4522", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4523() As String
            Get
                Return ResourceManager.GetString("_4523", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4524() As String
            Get
                Return ResourceManager.GetString("_4524", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4525() As String
            Get
                Return ResourceManager.GetString("_4525", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4526() As String
            Get
                Return ResourceManager.GetString("_4526", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4527() As String
            Get
                Return ResourceManager.GetString("_4527", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4528() As String
            Get
                Return ResourceManager.GetString("_4528", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4529() As String
            Get
                Return ResourceManager.GetString("_4529", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _453() As String
            Get
                Return ResourceManager.GetString("_453", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4530() As String
            Get
                Return ResourceManager.GetString("_4530", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4531() As String
            Get
                Return ResourceManager.GetString("_4531", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4532() As String
            Get
                Return ResourceManager.GetString("_4532", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4533() As String
            Get
                Return ResourceManager.GetString("_4533", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4534() As String
            Get
                Return ResourceManager.GetString("_4534", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4535() As String
            Get
                Return ResourceManager.GetString("_4535", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4536() As String
            Get
                Return ResourceManager.GetString("_4536", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4537() As String
            Get
                Return ResourceManager.GetString("_4537", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4538() As String
            Get
                Return ResourceManager.GetString("_4538", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4539() As String
            Get
                Return ResourceManager.GetString("_4539", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _454() As String
            Get
                Return ResourceManager.GetString("_454", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4540() As String
            Get
                Return ResourceManager.GetString("_4540", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4541() As String
            Get
                Return ResourceManager.GetString("_4541", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4542() As String
            Get
                Return ResourceManager.GetString("_4542", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4543() As String
            Get
                Return ResourceManager.GetString("_4543", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4544() As String
            Get
                Return ResourceManager.GetString("_4544", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4545() As String
            Get
                Return ResourceManager.GetString("_4545", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4546() As String
            Get
                Return ResourceManager.GetString("_4546", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4547() As String
            Get
                Return ResourceManager.GetString("_4547", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4548() As String
            Get
                Return ResourceManager.GetString("_4548", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4549() As String
            Get
                Return ResourceManager.GetString("_4549", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _455() As String
            Get
                Return ResourceManager.GetString("_455", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4550() As String
            Get
                Return ResourceManager.GetString("_4550", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4551() As String
            Get
                Return ResourceManager.GetString("_4551", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4552() As String
            Get
                Return ResourceManager.GetString("_4552", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4553() As String
            Get
                Return ResourceManager.GetString("_4553", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4554() As String
            Get
                Return ResourceManager.GetString("_4554", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4555() As String
            Get
                Return ResourceManager.GetString("_4555", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4556() As String
            Get
                Return ResourceManager.GetString("_4556", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4557() As String
            Get
                Return ResourceManager.GetString("_4557", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4558() As String
            Get
                Return ResourceManager.GetString("_4558", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4559() As String
            Get
                Return ResourceManager.GetString("_4559", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _456() As String
            Get
                Return ResourceManager.GetString("_456", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4560() As String
            Get
                Return ResourceManager.GetString("_4560", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4561() As String
            Get
                Return ResourceManager.GetString("_4561", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4562() As String
            Get
                Return ResourceManager.GetString("_4562", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4563() As String
            Get
                Return ResourceManager.GetString("_4563", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _4564() As String
            Get
                Return ResourceManager.GetString("_4564", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _457() As String
            Get
                Return ResourceManager.GetString("_457", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _458() As String
            Get
                Return ResourceManager.GetString("_458", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _459() As String
            Get
                Return ResourceManager.GetString("_459", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _460() As String
            Get
                Return ResourceManager.GetString("_460", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _461() As String
            Get
                Return ResourceManager.GetString("_461", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _462() As String
            Get
                Return ResourceManager.GetString("_462", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _501() As String
            Get
                Return ResourceManager.GetString("_501", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _501F() As String
            Get
                Return ResourceManager.GetString("_501F", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _502() As String
            Get
                Return ResourceManager.GetString("_502", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _502F() As String
            Get
                Return ResourceManager.GetString("_502F", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _503() As String
            Get
                Return ResourceManager.GetString("_503", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _503F() As String
            Get
                Return ResourceManager.GetString("_503F", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _504() As String
            Get
                Return ResourceManager.GetString("_504", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _504F() As String
            Get
                Return ResourceManager.GetString("_504F", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _505() As String
            Get
                Return ResourceManager.GetString("_505", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _505F() As String
            Get
                Return ResourceManager.GetString("_505F", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _506() As String
            Get
                Return ResourceManager.GetString("_506", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _506F() As String
            Get
                Return ResourceManager.GetString("_506F", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _507() As String
            Get
                Return ResourceManager.GetString("_507", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _507F() As String
            Get
                Return ResourceManager.GetString("_507F", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _508() As String
            Get
                Return ResourceManager.GetString("_508", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _508F() As String
            Get
                Return ResourceManager.GetString("_508F", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _509() As String
            Get
                Return ResourceManager.GetString("_509", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _509F() As String
            Get
                Return ResourceManager.GetString("_509F", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _510() As String
            Get
                Return ResourceManager.GetString("_510", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _510F() As String
            Get
                Return ResourceManager.GetString("_510F", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _511() As String
            Get
                Return ResourceManager.GetString("_511", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _511F() As String
            Get
                Return ResourceManager.GetString("_511F", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _512() As String
            Get
                Return ResourceManager.GetString("_512", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _512F() As String
            Get
                Return ResourceManager.GetString("_512F", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _521() As String
            Get
                Return ResourceManager.GetString("_521", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _522() As String
            Get
                Return ResourceManager.GetString("_522", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _523() As String
            Get
                Return ResourceManager.GetString("_523", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _524() As String
            Get
                Return ResourceManager.GetString("_524", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _525() As String
            Get
                Return ResourceManager.GetString("_525", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _526() As String
            Get
                Return ResourceManager.GetString("_526", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _531() As String
            Get
                Return ResourceManager.GetString("_531", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _532() As String
            Get
                Return ResourceManager.GetString("_532", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _533() As String
            Get
                Return ResourceManager.GetString("_533", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _534() As String
            Get
                Return ResourceManager.GetString("_534", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _535() As String
            Get
                Return ResourceManager.GetString("_535", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _536() As String
            Get
                Return ResourceManager.GetString("_536", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _600() As String
            Get
                Return ResourceManager.GetString("_600", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _601() As String
            Get
                Return ResourceManager.GetString("_601", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _602() As String
            Get
                Return ResourceManager.GetString("_602", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _603() As String
            Get
                Return ResourceManager.GetString("_603", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _604() As String
            Get
                Return ResourceManager.GetString("_604", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _605() As String
            Get
                Return ResourceManager.GetString("_605", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _606() As String
            Get
                Return ResourceManager.GetString("_606", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _607() As String
            Get
                Return ResourceManager.GetString("_607", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _608() As String
            Get
                Return ResourceManager.GetString("_608", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _700() As String
            Get
                Return ResourceManager.GetString("_700", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _701() As String
            Get
                Return ResourceManager.GetString("_701", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _702() As String
            Get
                Return ResourceManager.GetString("_702", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _703() As String
            Get
                Return ResourceManager.GetString("_703", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _704() As String
            Get
                Return ResourceManager.GetString("_704", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _705() As String
            Get
                Return ResourceManager.GetString("_705", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _706() As String
            Get
                Return ResourceManager.GetString("_706", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _710() As String
            Get
                Return ResourceManager.GetString("_710", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _711() As String
            Get
                Return ResourceManager.GetString("_711", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _712() As String
            Get
                Return ResourceManager.GetString("_712", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _713() As String
            Get
                Return ResourceManager.GetString("_713", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _714() As String
            Get
                Return ResourceManager.GetString("_714", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _715() As String
            Get
                Return ResourceManager.GetString("_715", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _716() As String
            Get
                Return ResourceManager.GetString("_716", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _717() As String
            Get
                Return ResourceManager.GetString("_717", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _718() As String
            Get
                Return ResourceManager.GetString("_718", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _719() As String
            Get
                Return ResourceManager.GetString("_719", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _720() As String
            Get
                Return ResourceManager.GetString("_720", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _721() As String
            Get
                Return ResourceManager.GetString("_721", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _722() As String
            Get
                Return ResourceManager.GetString("_722", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _723() As String
            Get
                Return ResourceManager.GetString("_723", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _724() As String
            Get
                Return ResourceManager.GetString("_724", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _725() As String
            Get
                Return ResourceManager.GetString("_725", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _726() As String
            Get
                Return ResourceManager.GetString("_726", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _727() As String
            Get
                Return ResourceManager.GetString("_727", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _728() As String
            Get
                Return ResourceManager.GetString("_728", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _729() As String
            Get
                Return ResourceManager.GetString("_729", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _730() As String
            Get
                Return ResourceManager.GetString("_730", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _731() As String
            Get
                Return ResourceManager.GetString("_731", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _732() As String
            Get
                Return ResourceManager.GetString("_732", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _733() As String
            Get
                Return ResourceManager.GetString("_733", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _734() As String
            Get
                Return ResourceManager.GetString("_734", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _735() As String
            Get
                Return ResourceManager.GetString("_735", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _736() As String
            Get
                Return ResourceManager.GetString("_736", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _737() As String
            Get
                Return ResourceManager.GetString("_737", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _738() As String
            Get
                Return ResourceManager.GetString("_738", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _739() As String
            Get
                Return ResourceManager.GetString("_739", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _740() As String
            Get
                Return ResourceManager.GetString("_740", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _741() As String
            Get
                Return ResourceManager.GetString("_741", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _742() As String
            Get
                Return ResourceManager.GetString("_742", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _743() As String
            Get
                Return ResourceManager.GetString("_743", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _744() As String
            Get
                Return ResourceManager.GetString("_744", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _745() As String
            Get
                Return ResourceManager.GetString("_745", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _746() As String
            Get
                Return ResourceManager.GetString("_746", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _747() As String
            Get
                Return ResourceManager.GetString("_747", resourceCulture)
            End Get
        End Property

    End Class
End Namespace
