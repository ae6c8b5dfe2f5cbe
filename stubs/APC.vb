' Stand-in for the maker's shared model library (namespace APC), which this program is built
' against but which cannot be had: the link state that Common.ReadWriteData and OpenCom use, the
' settings and shell hooks the APC615/APC715N/APC1700 libraries share, and the picture-download
' forms. Only the members this program calls.

Namespace Global.APC

    Module Common

        ' Numbered as Define.LanguageType (简体中文 0, English 1, 繁體中文 2).
        Public Enum _Language As Byte
            简体中文 = 0
            Chinese = 0
            English = 1
            繁體中文 = 2
            ChineseTW = 2
        End Enum

        Public Structure _ComCmd
            Public RConfig As Boolean
            Public WConfig As Boolean
            Public RModeConfig As Boolean
            Public ReadPLCDebugData As Boolean
        End Structure

        ' Link state
        Public COM As New System.IO.Ports.SerialPort
        Public TCPClient As ModbusTCP
        Public Com_Err As Boolean
        Public ComData_Err As Boolean
        Public Com_Hold As Boolean
        Public Com_Refresh As Boolean
        Public ComStyle As Byte
        Public ModAddr As Byte

        ' Shared settings
        Public Language As _Language
        Public EngineerPw As String
        Public UserPw As String
        Public UserLimit As Byte

        ' Shell hooks, set by FrmMain
        Public Fr_M_Tree As TreeView
        Public Frm_MDI As Form
        Public TopLable As Label
        Public ProgressBar As ToolStripProgressBar

        ' The open page and its read/write direction are the program's own (Define.fr and
        ' Define.ReadWriteFlag), so FrmMain and the pages see one page whichever model is loaded.
        Public Property fr() As Form
            Get
                Return Define.fr
            End Get
            Set(ByVal value As Form)
                Define.fr = value
            End Set
        End Property

        Public Property ReadWriteFlag() As Boolean
            Get
                Return Define.ReadWriteFlag
            End Get
            Set(ByVal value As Boolean)
                Define.ReadWriteFlag = value
            End Set
        End Property

        ' 0 stop, 1 warning, 2 shared cooling stop, 3 shared fault idle, anything else none.
        Public AlarmType As Byte = 255

        Public ComCmd As _ComCmd
        Public TestFrm As Form

    End Module

    Module PicDefine
        Public warnFrm As Frm_DownLoadPic
        Public warnFrm1700 As Frm_DownLoadPic1700
    End Module

    Public Class Frm_DownLoadPic
        Inherits Form
    End Class

    Public Class Frm_DownLoadPic1700
        Inherits Form
    End Class

End Namespace
