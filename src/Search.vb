Imports System.IO
Imports System.Text
Imports System.Threading

Friend Class Search

#Region "משתנים גלובאליים"
    Private _header As String = ""
    ''' <summary>
    ''' Positions closer than this are shown as one passage. Half of it, 111 for 222, is the
    ''' number of context lines before the first hit.
    ''' </summary>
    Public ContextWidth As Integer = 222
    Public Font As Font
    Private _hitCount As Object

    Public Property Footer As String = 枅枢.斞斑旜 & 枅枢.无斑旝 & 枅枢.旪斑旞 & 枅枢.无斑旟 & 枅枢.斟斑无 & 枅枢.旬斑旡 &
        枅枢.斱斑既 & 枅枢.斶斑旣 & 枅枢.斘斑旤 & 枅枢.方斑日 & 枅枢.斪斑旦 & 枅枢.族斑旧 &
        枅枢.旃斑旨 & 枅枢.日斑早 & 枅枢.斒斑旪 & 枅枢.斲斑旫 & 枅枢.旍斑旬 & 枅枢.斑斑旭 &
        枅枢.斶斑旮 & 枅枢.斕斑旯 & 枅枢.斷斑旰 & 枅枢.斧斑旱 & 枅枢.斳斑旲 & 枅枢.旅斑旳 &
        枅枢.斘斑旴 & 枅枢.斘斑旵 & 枅枢.斫斑时 & 枅枢.旇斑旷 & 枅枢.早斑旸 & 枅枢.斪斑旹 &
        枅枢.斞斑旺 & 枅枢.旭斑旻 & 枅枢.旯斑旼 & 枅枢.旗斑旽 & 枅枢.斥斑旾 & 枅枢.旟斑旿 &
        枅枢.旁斑昀 & 枅枢.斑斑昁 & 枅枢.旜斑昂 & 枅枢.斓斑昃 & 枅枢.斱斑昄 & 枅枢.斓斑昅 &
        枅枢.斨斑昆 & 枅枢.斞斑昇 & 枅枢.旉斑昈 & 枅枢.旤斑昉 & 枅枢.旈斑昊 & 枅枢.斦斑昋 &
        枅枢.旂斑昌 & 枅枢.无斑昍 & 枅枢.旓斑明 & 枅枢.斤斑昏 & 枅枢.旨斑昐 & 枅枢.旲斑昑 &
        枅枢.方斑昒 & 枅枢.斶斑易 & 枅枢.斲斑昔 & 枅枢.旡斑昕 & 枅枢.旉斑昖 & 枅枢.斧斑昗 &
        枅枢.料斑昘 & 枅枢.旯斑昙 & 枅枢.斦斑昚 & 枅枢.斱斑昛 & 枅枢.早斑昜 & 枅枢.於斑昝 &
        枅枢.斬斑昞 & 枅枢.旘斑星 & 枅枢.斨斑映 & vbCrLf & 枅枢.斛斑昡 & 枅枢.斶斑昢 &
        枅枢.斲斑昣 & 枅枢.旣斑昤 & 枅枢.斢斑春 & 枅枢.旪斑昦 & 枅枢.旦斑昧 & 枅枢.斪斑昨 &
        枅枢.斡斑昩 & 枅枢.斱斑昪 & 枅枢.旑斑昫 & 枅枢.旲斑昬 & 枅枢.斕斑昭 & 枅枢.旡斑昮 &
        枅枢.斕斑是 & 枅枢.旁斑昰 & 枅枢.旐斑昱 & 枅枢.旴斑昲 & 枅枢.旬斑昳 & 枅枢.无斑昴 &
        枅枢.斣斑昵 & 枅枢.斝斑昶 & 枅枢.斵斑昷 & 枅枢.斝斑昸 & 枅枢.斴斑昹 & 枅枢.斳斑昺 &
        枅枢.无斑昻 & 枅枢.旨斑昼 & 枅枢.断斑昽 & 枅枢.斬斑显 & 枅枢.斝斑昿 & 枅枢.无斑晀 &
        枅枢.斒斑晁 & 枅枢.日斑時 & 枅枢.斴斑晃 & 枅枢.旀斑晄 & 枅枢.斝斑晅 & vbCrLf &
        枅枢.方斑晆 & 枅枢.新斑晇 & 枅枢.旴斑晈 & 枅枢.旎斑晉 & 枅枢.旳斑晊 & 枅枢.旒斑晋 &
        枅枢.旰斑晌 & vbCrLf & 枅枢.斖斑晍 & 枅枢.旯斑晎 & 枅枢.斟斑晏 & 枅枢.旍斑晐 &
        枅枢.旲斑晑 & 枅枢.旝斑晒 & 枅枢.斢斑晓

    ''' <summary>
    ''' GroupStart and GroupEnd wrap each passage group only in non-rich-text output.
    ''' </summary>
    Public Property GroupEnd As String = 枅枢.斴斑晔 & 枅枢.旄斑晕 & 枅枢.斛斑晖 & 枅枢.旄斑晗 & 枅枢.斺斑晘 & 枅枢.断斑晙

    Public Property GroupStart As String = 枅枢.斤斑晚 & 枅枢.斴斑晛 & 枅枢.旣斑晜 & 枅枢.旄斑晝 & 枅枢.斳斑晞 & 枅枢.旇斑晟

    Public Property MarkEnd As String = 枅枢.旋斑晠 & 枅枢.旃斑晡 & 枅枢.旣斑晢 & 枅枢.斜斑晣 & 枅枢.斢斑晤 & 枅枢.斠斑晥 &
        枅枢.旪斑晦 & 枅枢.斕斑晧

    ''' <summary>
    ''' MarkStart and MarkEnd wrap the hit line in both output formats.
    ''' </summary>
    Public Property MarkStart As String = 枅枢.斣斑晨 & 枅枢.旱斑晩 & 枅枢.斤斑晪 & 枅枢.断斑晫 & 枅枢.斳斑晬 & 枅枢.斚斑晭 &
        枅枢.斩斑普 & 枅枢.斒斑景 & 枅枢.旓斑晰 & 枅枢.旡斑晱 & 枅枢.斵斑晲 & 枅枢.斢斑晳 &
        枅枢.旭斑晴 & 枅枢.斘斑晵 & 枅枢.旓斑晶 & 枅枢.斤斑晷 & 枅枢.斴斑晸 & 枅枢.旂斑晹 &
        枅枢.斻斑智 & 枅枢.斖斑晻 & 枅枢.族斑晼 & 枅枢.斻斑晽 & 枅枢.旓斑晾 & 枅枢.旃斑晿 &
        枅枢.斑斑暀 & 枅枢.斴斑暁 & 枅枢.旱斑暂 & 枅枢.族斑暃 & 枅枢.旤斑暄 & 枅枢.旈斑暅 &
        枅枢.旇斑暆 & 枅枢.旉斑暇 & 枅枢.斨斑暈 & 枅枢.旴斑暉 & 枅枢.旌斑暊 & 枅枢.旈斑暋 &
        枅枢.斕斑暌 & 枅枢.於斑暍 & 枅枢.旧斑暎 & 枅枢.斤斑暏 & 枅枢.斕斑暐 & 枅枢.旨斑暑 &
        枅枢.斾斑暒 & 枅枢.旱斑暓 & 枅枢.方斑暔 & 枅枢.斞斑暕 & 枅枢.旯斑暖 & 枅枢.旯斑暗 &
        枅枢.斴斑暘 & 枅枢.旟斑暙 & 枅枢.旔斑暚 & 枅枢.旬斑暛 & 枅枢.斤斑暜 & 枅枢.断斑暝 &
        枅枢.斵斑暞 & 枅枢.旆斑暟 & 枅枢.斾斑暠 & 枅枢.斳斑暡 & 枅枢.旭斑暢 & 枅枢.旮斑暣 &
        枅枢.斵斑暤

    ''' <summary>
    ''' Both caches are keyed by the indexed file path that ReadFileEntry passes. Word entries
    ''' hold word-list indexes; position entries hold arrays per word index.
    ''' </summary>
    Private _wordCache As New List(Of FolderWordCache)
    Private _positionCache As New List(Of FolderPositionCache)
    ''' <summary>
    ''' Checked once per index entry, so setting it stops the search after the current entry.
    ''' </summary>
    Public Interrupt As Boolean = False
    Public UseCache As Boolean
    Public Folders As New List(Of String)
    Public Terms As New List(Of SearchTerm)
    Public Results As New List(Of ResultFile)
    Public LastResults As New List(Of ResultFile)
    Public ResultCount As Integer = 0
    ''' <summary>
    ''' 1-based, like the resultNumber passed to ShowResult.
    ''' </summary>
    Public SelectedResult As Integer = 0
    Public Property h_s As New Search_headers
    Private _indexReader As BinaryReader
    Private _positionsReader As BinaryReader
#End Region

    ''' <summary>
    ''' The default header embeds Font.Name, Font.Size and HitCount, so Font must be set before
    ''' this is read while no header is set.
    ''' </summary>
    Public Property Header As String
        Get
            ' Setting "" or Nothing brings back the default, because VB compares Nothing as
            ' equal to "".
            If _header = "" Then
                Return 枅枢.族斐斑 & 枅枢.斬斐斒 & 枅枢.旋斐斓 & 枅枢.斫斐斔 & 枅枢.斛斐斕 & 枅枢.旭斐斖 &
                    vbCrLf & 枅枢.族斐斗 & 枅枢.旀斐斘 & 枅枢.旣斐料 & 枅枢.旳斐斚 & 枅枢.斖斐斛 &
                    枅枢.族斐斜 & vbCrLf & 枅枢.斧斐斝 & 枅枢.於斐斞 & 枅枢.旲斐斟 & 枅枢.新斐斠 &
                    枅枢.斛斐斡 & 枅枢.斧斐斢 & 枅枢.旎斐斣 & 枅枢.旎斐斤 & 枅枢.无斐斥 & 枅枢.族斐斦 &
                    枅枢.斧斐斧 & 枅枢.旌斐斨 & 枅枢.旓斐斩 & 枅枢.旨斐斪 & 枅枢.斟斐斫 & 枅枢.斘斐斬 &
                    vbCrLf & 枅枢.旞斐断 & 枅枢.斚斐斮 & 枅枢.料斐斯 & 枅枢.旕斐新 & 枅枢.旧斐斱 &
                    枅枢.斷斐斲 & 枅枢.无斐斳 & 枅枢.斖斐斴 & 枅枢.旅斐斵 & 枅枢.斬斐斶 & 枅枢.旟斐斷 &
                    枅枢.斻斐斸 & 枅枢.旕斐方 & 枅枢.断斐斺 & 枅枢.旁斐斻 & 枅枢.斯斐於 & 枅枢.斮斐施 &
                    枅枢.旬斐斾 & 枅枢.旇斐斿 & 枅枢.旍斐旀 & 枅枢.斫斐旁 & 枅枢.旕斐旂 & 枅枢.斸斐旃 &
                    枅枢.旟斐旄 & 枅枢.旘斐旅 & 枅枢.旌斐旆 & 枅枢.斝斐旇 & 枅枢.斿斐旈 & 枅枢.斶斐旉 &
                    枅枢.旜斐旊 & 枅枢.旁斐旋 & 枅枢.斞斐旌 & 枅枢.斱斐旍 & 枅枢.斨斐旎 & 枅枢.断斐族 &
                    枅枢.斥斐旐 & 枅枢.旭斐旑 & 枅枢.斫斐旒 & 枅枢.旯斐旓 & 枅枢.斨斐旔 & 枅枢.斕斐旕 &
                    枅枢.旊斐旖 & 枅枢.斱斐旗 & 枅枢.旀斐旘 & 枅枢.旀斐旙 & 枅枢.斖斐旚 & 枅枢.旟斐旛 &
                    枅枢.旐斐旜 & 枅枢.旔斐旝 & 枅枢.旓斐旞 & 枅枢.旆斐旟 & 枅枢.旨斐无 & 枅枢.旗斐旡 &
                    枅枢.旇斐既 & 枅枢.斦斐旣 & 枅枢.斛斐旤 & 枅枢.於斐日 & 枅枢.斺斐旦 & 枅枢.旙斐旧 &
                    枅枢.斿斐旨 & 枅枢.旱斐早 & 枅枢.斨斐旪 & 枅枢.斬斐旫 & 枅枢.斛斐旬 & 枅枢.方斐旭 &
                    枅枢.斕斐旮 & 枅枢.旚斐旯 & 枅枢.斨斐旰 & 枅枢.旙斐旱 & 枅枢.斣斐旲 & 枅枢.斦斐旳 &
                    枅枢.斱斐旴 & 枅枢.斗斐旵 & 枅枢.旍斐时 & 枅枢.旫斐旷 & 枅枢.旔斐旸 & 枅枢.斚斐旹 &
                    枅枢.旉斐旺 & 枅枢.斛斐旻 & 枅枢.斞斐旼 & 枅枢.无斐旽 & 枅枢.旀斐旾 & 枅枢.旌斐旿 &
                    枅枢.斢斐昀 & 枅枢.斳斐昁 & 枅枢.斚斐昂 & 枅枢.斧斐昃 & 枅枢.斛斐昄 & 枅枢.斴斐昅 &
                    枅枢.旧斐昆 & 枅枢.旖斐昇 & 枅枢.旍斐昈 & 枅枢.斴斐昉 & 枅枢.旌斐昊 & 枅枢.旓斐昋 &
                    枅枢.旄斐昌 & 枅枢.斺斐昍 & 枅枢.斯斐明 & 枅枢.料斐昏 & 枅枢.旡斐昐 & 枅枢.斡斐昑 &
                    枅枢.於斐昒 & 枅枢.旜斐易 & 枅枢.旧斐昔 & 枅枢.旴斐昕 & 枅枢.斡斐昖 & 枅枢.斢斐昗 &
                    枅枢.斔斐昘 & 枅枢.斿斐昙 & 枅枢.斚斐昚 & 枅枢.旍斐昛 & 枅枢.斲斐昜 & 枅枢.斖斐昝 &
                    枅枢.斝斐昞 & 枅枢.斸斐星 & 枅枢.旄斐映 & 枅枢.斗斐昡 & 枅枢.旎斐昢 & 枅枢.旋斐昣 &
                    枅枢.新斐昤 & 枅枢.旫斐春 & 枅枢.旙斐昦 & 枅枢.旕斐昧 & 枅枢.旯斐昨 & 枅枢.於斐昩 &
                    枅枢.斜斐昪 & 枅枢.既斐昫 & 枅枢.旪斐昬 & 枅枢.旝斐昭 & 枅枢.无斐昮 & 枅枢.旴斐是 &
                    枅枢.旯斐昰 & 枅枢.斠斐昱 & 枅枢.斮斐昲 & 枅枢.旘斐昳 & 枅枢.斷斐昴 & 枅枢.斩斐昵 &
                    枅枢.斒斐昶 & 枅枢.无斐昷 & 枅枢.旌斐昸 & 枅枢.旁斐昹 & 枅枢.旭斐昺 & 枅枢.施斐昻 &
                    枅枢.旞斐昼 & 枅枢.日斐昽 & 枅枢.方斐显 & 枅枢.旋斐昿 & 枅枢.旯斐晀 & 枅枢.无斐晁 &
                    枅枢.斷斐時 & 枅枢.於斐晃 & 枅枢.斫斐晄 & 枅枢.斿斐晅 & 枅枢.旞斐晆 & 枅枢.斴斐晇 &
                    枅枢.旂斐晈 & 枅枢.斜斐晉 & 枅枢.斘斐晊 & 枅枢.早斐晋 & 枅枢.旞斐晌 & 枅枢.旦斐晍 &
                    枅枢.斮斐晎 & 枅枢.斝斐晏 & 枅枢.旔斐晐 & 枅枢.旌斐晑 & 枅枢.斔斐晒 & 枅枢.斪斐晓 &
                    枅枢.方斐晔 & 枅枢.斦斐晕 & 枅枢.旰斐晖 & 枅枢.斻斐晗 & 枅枢.斷斐晘 & 枅枢.斖斐晙 &
                    枅枢.斳斐晚 & 枅枢.旟斐晛 & 枅枢.旲斐晜 & 枅枢.旌斐晝 & 枅枢.斘斐晞 & 枅枢.既斐晟 &
                    枅枢.旂斐晠 & 枅枢.斻斐晡 & 枅枢.旔斐晢 & 枅枢.旰斐晣 & 枅枢.旂斐晤 & 枅枢.施斐晥 &
                    枅枢.无斐晦 & 枅枢.斴斐晧 & 枅枢.断斐晨 & 枅枢.斯斐晩 & 枅枢.旞斐晪 & 枅枢.斓斐晫 &
                    枅枢.旕斐晬 & 枅枢.斛斐晭 & 枅枢.旋斐普 & 枅枢.斝斐景 & 枅枢.斔斐晰 & 枅枢.斸斐晱 &
                    枅枢.旰斐晲 & 枅枢.旆斐晳 & 枅枢.旀斐晴 & 枅枢.新斐晵 & 枅枢.旜斐晶 & 枅枢.旙斐晷 &
                    枅枢.施斐晸 & 枅枢.料斐晹 & 枅枢.旐斐智 & 枅枢.旝斐晻 & 枅枢.旀斐晼 & 枅枢.旖斐晽 &
                    枅枢.旭斐晾 & 枅枢.旜斐晿 & 枅枢.斣斐暀 & 枅枢.旨斐暁 & 枅枢.旟斐暂 & 枅枢.断斐暃 &
                    枅枢.旆斐暄 & 枅枢.斫斐暅 & 枅枢.旉斐暆 & 枅枢.斴斐暇 & 枅枢.斵斐暈 & 枅枢.旫斐暉 &
                    枅枢.旀斐暊 & 枅枢.斸斐暋 & 枅枢.斡斐暌 & 枅枢.旬斐暍 & 枅枢.斾斐暎 & 枅枢.旒斐暏 &
                    枅枢.斗斐暐 & 枅枢.斿斐暑 & 枅枢.斱斐暒 & 枅枢.旗斐暓 & 枅枢.斜斐暔 & 枅枢.旰斐暕 &
                    枅枢.斤斐暖 & 枅枢.斲斐暗 & 枅枢.无斐暘 & 枅枢.旁斐暙 & 枅枢.斗斐暚 & 枅枢.旉斐暛 &
                    枅枢.既斐暜 & 枅枢.旉斐暝 & 枅枢.旛斐暞 & 枅枢.斕斐暟 & 枅枢.斖斐暠 & 枅枢.斔斐暡 &
                    枅枢.旳斐暢 & 枅枢.旋斐暣 & 枅枢.旫斐暤 & 枅枢.斱斐暥 & 枅枢.旨斐暦 & 枅枢.旴斐暧 &
                    枅枢.旜斐暨 & 枅枢.旣斐暩 & 枅枢.斿斐暪 & 枅枢.斠斐暫 & 枅枢.旚斐暬 & 枅枢.旖斐暭 &
                    枅枢.旔斐暮 & 枅枢.斶斐暯 & 枅枢.旟斐暰 & 枅枢.旗斐暱 & 枅枢.於斐暲 & 枅枢.旭斐暳 &
                    枅枢.旦斐暴 & 枅枢.旆斐暵 & 枅枢.斗斐暶 & 枅枢.旬斐暷 & 枅枢.旀斐暸 & 枅枢.斡斐暹 &
                    枅枢.旮斐暺 & 枅枢.斱斐暻 & 枅枢.旃斐暼 & 枅枢.旌斐暽 & 枅枢.新斐暾 & 枅枢.斴斐暿 &
                    枅枢.斝斐曀 & 枅枢.旣斐曁 & 枅枢.旉斐曂 & 枅枢.斒斐曃 & 枅枢.斟斐曄 & 枅枢.斓斐曅 &
                    枅枢.旂斐曆 & 枅枢.旮斐曇 & 枅枢.旀斐曈 & 枅枢.旲斐曉 & 枅枢.斒斐曊 & 枅枢.斾斐曋 &
                    枅枢.旮斐曌 & 枅枢.旤斐曍 & vbCrLf & 枅枢.斓斐曎 & 枅枢.旮斐曏 & 枅枢.斧斐曐 &
                    枅枢.斓斐曑 & 枅枢.旈斐曒 & 枅枢.斴斐曓 & 枅枢.斧斐曔 & vbCrLf & 枅枢.斿斐曕 &
                    枅枢.斟斐曖 & 枅枢.斞斐曗 & 枅枢.旃斐曘 & 枅枢.斒斐曙 & 枅枢.旃斐曚 & 枅枢.斤斐曛 &
                    枅枢.料斐曜 & 枅枢.斥斐曝 & 枅枢.方斐曞 & 枅枢.斱斐曟 & 枅枢.施斐曠 & 枅枢.斠斐曡 &
                    枅枢.无斐曢 & 枅枢.旙斐曣 & 枅枢.旟斐曤 & 枅枢.旞斐曥 & 枅枢.斦斐曦 & 枅枢.旤斐曧 &
                    枅枢.旊斐曨 & 枅枢.斫斐曩 & 枅枢.斻斐曪 & 枅枢.施斐曫 & 枅枢.断斐曬 & 枅枢.旜斐曭 &
                    枅枢.斯斐曮 & 枅枢.旴斐曯 & 枅枢.斺斐曰 & 枅枢.斱斐曱 & 枅枢.旱斐曲 & 枅枢.斟斐曳 &
                    枅枢.旝斐更 & 枅枢.斟斐曵 & 枅枢.斥斐曶 & 枅枢.旐斐曷 & 枅枢.旮斐書 & 枅枢.旰斐曹 &
                    枅枢.斘斐曺 & 枅枢.斳斐曻 & 枅枢.斚斐曼 & 枅枢.无斐曽 & 枅枢.旡斐曾 & 枅枢.旐斐替 &
                    枅枢.斓斐最 & 枅枢.旬斐朁 & 枅枢.旱斐朂 & 枅枢.旨斐會 & 枅枢.斴斐朄 & 枅枢.旳斐朅 &
                    枅枢.既斐朆 & 枅枢.斴斐朇 & 枅枢.斘斐月 & 枅枢.旋斐有 & 枅枢.旱斐朊 & 枅枢.斮斐朋 &
                    枅枢.斲斐朌 & 枅枢.旧斐服 & 枅枢.斬斐朎 & 枅枢.斥斐朏 & 枅枢.方斐朐 & 枅枢.旄斐朑 &
                    枅枢.旱斐朒 & 枅枢.施斐朓 & 枅枢.斑斐朔 & 枅枢.旳斐朕 & 枅枢.斔斐朖 & 枅枢.料斐朗 &
                    枅枢.旞斐朘 & 枅枢.早斐朙 & 枅枢.旫斐朚 & 枅枢.旮斐望 & 枅枢.斖斐朜 & 枅枢.旞斐朝 &
                    枅枢.斮斐朞 & 枅枢.旬斐期 & 枅枢.旬斐朠 & 枅枢.斒斐朡 & 枅枢.斴斐朢 & 枅枢.族斐朣 &
                    枅枢.斸斐朤 & 枅枢.斖斐朥 & 枅枢.斘斐朦 & 枅枢.斟斐朧 & 枅枢.斒斐木 & 枅枢.旦斐朩 &
                    枅枢.旭斐未 & 枅枢.斠斐末 & 枅枢.旌斐本 & 枅枢.旉斐札 & 枅枢.旙斐朮 & 枅枢.斧斐术 &
                    枅枢.斥斐朰 & 枅枢.旃斐朱 & 枅枢.既斐朲 & 枅枢.斻斐朳 & 枅枢.斿斐朴 & 枅枢.斸斐朵 &
                    枅枢.斺斐朶 & 枅枢.斝斐朷 & 枅枢.斗斐朸 & 枅枢.旙斐朹 & 枅枢.斮斐机 & 枅枢.斛斐朻 &
                    枅枢.旃斐朼 & 枅枢.旇斐朽 & 枅枢.旒斐朾 & 枅枢.旤斐朿 & 枅枢.斞斐杀 & 枅枢.斵斐杁 &
                    枅枢.斩斐杂 & 枅枢.斝斐权 & 枅枢.斺斐杄 & 枅枢.方斐杅 & 枅枢.旞斐杆 & 枅枢.旧斐杇 &
                    枅枢.斺斐杈 & 枅枢.旲斐杉 & 枅枢.旊斐杊 & 枅枢.斢斐杋 & 枅枢.旍斐杌 & 枅枢.斪斐杍 &
                    枅枢.於斐李 & 枅枢.旘斐杏 & 枅枢.旦斐材 & Font.Name & 枅枢.斥斐村 & vbCrLf &
                    枅枢.旡斐杒 & 枅枢.斨斐杓 & 枅枢.旕斐杔 & 枅枢.旞斐杕 & 枅枢.斝斐杖 & 枅枢.於斐杗 &
                    枅枢.旤斐杘 & 枅枢.斴斐杙 & 枅枢.旅斐杚 & 枅枢.斒斐杛 & 枅枢.旱斐杜 & 枅枢.旃斐杝 &
                    枅枢.旓斐杞 & Font.Size & 枅枢.斖斐束 & 枅枢.旙斐杠 & 枅枢.旨斐条 & 枅枢.旫斐杢 &
                    枅枢.旆斐杣 & 枅枢.旱斐杤 & 枅枢.斻斐来 & vbCrLf & 枅枢.旖斐杦 & 枅枢.斡斐杧 &
                    枅枢.新斐杨 & 枅枢.旦斐杩 & 枅枢.斤斐杪 & 枅枢.旅斐杫 & 枅枢.旫斐杬 & 枅枢.斴斐杭 &
                    枅枢.斤斐杮 & 枅枢.斱斐杯 & 枅枢.斷斐杰 & 枅枢.旃斐東 & 枅枢.斦斐杲 & 枅枢.斓斐杳 &
                    枅枢.斥斐杴 & 枅枢.旆斐杵 & 枅枢.旰斐杶 & 枅枢.旑斐杷 & 枅枢.斝斐杸 & 枅枢.旗斐杹 &
                    枅枢.旧斐杺 & 枅枢.旤斐杻 & 枅枢.旳斐杼 & 枅枢.料斐杽 & 枅枢.斛斐松 & 枅枢.斨斐板 &
                    枅枢.旗斐枀 & 枅枢.斾斐极 & 枅枢.旐斐枂 & 枅枢.斑斐枃 & 枅枢.旊斐构 & 枅枢.旅斐枅 &
                    枅枢.旎斑斑 & 枅枢.旗斑斒 & 枅枢.旛斑斓 & 枅枢.斸斑斔 & 枅枢.斘斑斕 & 枅枢.斴斑斖 &
                    枅枢.斒斑斗 & 枅枢.斪斑斘 & 枅枢.旝斑料 & 枅枢.旙斑斚 & 枅枢.旣斑斛 & 枅枢.斱斑斜 &
                    枅枢.斲斑斝 & 枅枢.旱斑斞 & 枅枢.旆斑斟 & 枅枢.斘斑斠 & 枅枢.旔斑斡 & 枅枢.於斑斢 &
                    枅枢.旰斑斣 & 枅枢.旓斑斤 & 枅枢.旍斑斥 & 枅枢.旘斑斦 & 枅枢.斘斑斧 & 枅枢.旓斑斨 &
                    枅枢.旝斑斩 & 枅枢.斑斑斪 & 枅枢.斜斑斫 & 枅枢.旴斑斬 & 枅枢.旗斑断 & 枅枢.旖斑斮 &
                    枅枢.旞斑斯 & 枅枢.斜斑新 & 枅枢.斱斑斱 & 枅枢.斟斑斲 & 枅枢.旚斑斳 & 枅枢.旃斑斴 &
                    枅枢.旂斑斵 & vbCrLf & 枅枢.既斑斶 & 枅枢.旀斑斷 & 枅枢.斶斑斸 & 枅枢.旰斑方 &
                    枅枢.旇斑斺 & 枅枢.斥斑斻 & 枅枢.旉斑於 & 枅枢.斻斑施 & 枅枢.斥斑斾 & 枅枢.斧斑斿 &
                    枅枢.既斑旀 & 枅枢.斗斑旁 & 枅枢.於斑旂 & 枅枢.斴斑旃 & 枅枢.斠斑旄 & 枅枢.斓斑旅 &
                    枅枢.无斑旆 & 枅枢.旞斑旇 & 枅枢.旔斑旈 & HitCount & 枅枢.斻斑旉 & 枅枢.斖斑旊 &
                    枅枢.旳斑旋 & 枅枢.斺斑旌 & 枅枢.方斑旍 & 枅枢.旝斑旎 & 枅枢.料斑族 & 枅枢.旌斑旐 &
                    枅枢.旍斑旑 & 枅枢.斞斑旒 & 枅枢.新斑旓 & 枅枢.斚斑旔 & 枅枢.旚斑旕 & 枅枢.斗斑旖 &
                    枅枢.旡斑旗 & 枅枢.斜斑旘 & 枅枢.旅斑旙 & 枅枢.旀斑旚 & 枅枢.旉斑旛
            End If
            Return _header
        End Get
        Set(ByVal value As String)
            _header = value
        End Set
    End Property

    ''' <summary>
    ''' Reads 0 until first set, since CInt of Nothing is 0.
    ''' </summary>
    Public Property HitCount As Integer
        Get
            Return CInt(_hitCount)
        End Get
        Set(ByVal value As Integer)
            _hitCount = value
        End Set
    End Property

    Public Sub StartSearch()
        Interrupt = False
        Results.Clear()
        Dim totalMemory, freeMemory As Long
        Dim lastIndex, firstIndex, i As Integer
        With h_s
            .IsRunning = True
            .FoundCount = 0
            .Message = 枅枢.旍斑暥 & 枅枢.旂斑暦 & 枅枢.斺斑暧 & 枅枢.旆斑暨 & 枅枢.旁斑暩 & 枅枢.旧斑暪 &
                枅枢.旃斑暫 & 枅枢.旱斑暬
            .FolderCount = Folders.Count
            ' Pumping messages keeps the form responsive while a previous search thread
            ' finishes. This must run on the UI thread.
            If .SearchThread IsNot Nothing AndAlso .SearchThread.IsAlive Then
                Do While .SearchThread.IsAlive
                    Application.DoEvents()
                Loop
            End If
            totalMemory = CLng(My.Computer.Info.TotalPhysicalMemory)
            freeMemory = CLng(My.Computer.Info.AvailablePhysicalMemory)
            ' When free physical memory is below 20% of total, the most recently added 20% of
            ' position cache entries are dropped. With 7 entries, Int(5.6) = 5, so indexes 6
            ' and 5 go. The word cache is kept.
            If freeMemory < totalMemory * 0.2 Then
                lastIndex = _positionCache.Count - 1
                firstIndex = CInt(Int(_positionCache.Count * 0.8))
                For i = lastIndex To firstIndex Step -1
                    _positionCache.RemoveAt(i)
                Next
            End If
            ' A set Module1.IsBusy also empties both caches, and it is reset here so that happens once.
            If Not UseCache Or Module1.IsBusy Then
                _positionCache.Clear()
                _wordCache.Clear()
                Module1.IsBusy = False
            End If
            .SearchThread = New Thread(AddressOf SearchFolders)
            .SearchThread.Priority = ThreadPriority.Highest
            .SearchThread.Start()
        End With
    End Sub

    Private Sub SearchFolders()
        Module1.SearchWatch.Reset()
        Dim dataStream As FileStream
        Dim dataReader As BinaryReader
        Dim data() As Byte
        Dim memory As MemoryStream
        Dim counter As Integer
        Dim length As Long
        Dim entry As ResultFile
        For Each folder As String In Folders
            If Not File.Exists(folder & "\sun.dat") Then
                MsgBox(枅枢.斶斑暭 & 枅枢.旯斑暮 & 枅枢.斦斑暯 & 枅枢.斢斑暰 & 枅枢.旳斑暱 & 枅枢.旖斑暲 &
                    枅枢.旈斑暳 & 枅枢.旗斑暴 & 枅枢.旳斑暵 & 枅枢.斛斑暶 & 枅枢.断斑暷 & 枅枢.旣斑暸 &
                    枅枢.旮斑暹 & 枅枢.旎斑暺 & 枅枢.旱斑暻 & 枅枢.施斑暼 & 枅枢.斶斑暽 & 枅枢.族斑暾 &
                    枅枢.斢斑暿 & 枅枢.斴斑曀 & 枅枢.斫斑曁 & 枅枢.斴斑曂 & 枅枢.斗斑曃 & 枅枢.旓斑曄 &
                    枅枢.旊斑曅 & 枅枢.旬斑曆 & 枅枢.斝斑曇 & 枅枢.旄斑曈 & 枅枢.斧斑曉 & 枅枢.旑斑曊 &
                    枅枢.斡斑曋 & 枅枢.斑斑曌 & 枅枢.斤斑曍 & 枅枢.旓斑曎 & 枅枢.旍斑曏 & 枅枢.於斑曐 &
                    vbCrLf & Path.GetFileName(folder), MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            Else
                ' The whole index is loaded into memory so that parsing and seeks do not touch
                ' the disk. CInt limits it to under 2 GB.
                dataStream = New FileStream(folder & "\sun.dat", FileMode.Open)
                dataReader = New BinaryReader(dataStream, Module1.FileEncoding)
                ReDim data(CInt(dataReader.BaseStream.Length - 1))
                dataReader.Read(data, 0, CInt(dataReader.BaseStream.Length))
                dataReader.Close()
                dataStream.Close()
                memory = New MemoryStream(data)
                _indexReader = New BinaryReader(memory, Module1.FileEncoding)
                ' sum2.dat must sit next to sun.dat. It stays open for the whole folder,
                ' because every entry seeks into it.
                _positionsReader = New BinaryReader(File.Open(folder & "\sum2.dat", FileMode.Open), Module1.FileEncoding)
                counter = 0
                length = _indexReader.BaseStream.Length
                Do While _indexReader.BaseStream.Position < length And Not Interrupt
                    counter += 1
                    ' The counter reaches 10 before a tenth read, so at most nine index
                    ' entries are examined per folder.
                    If counter = 10 Then Exit Do
                    ' Percent of the index consumed: 512 of 2048 bytes gives 25.
                    h_s.curfilenumber = CInt(_indexReader.BaseStream.Position / _indexReader.BaseStream.Length * 100)
                    h_s.sourcefile = Path.GetFileName(folder)
                    entry = New ResultFile
                    With entry
                        ReadFileEntry(.FilePath, .Positions)
                        If .Positions.Count > 0 Then
                            ' The result list is capped at eleven files.
                            If Results.Count = 11 Then Exit Do
                            Results.Add(entry)
                            h_s.FoundCount = Results.Count
                        End If
                    End With
                Loop
                _positionsReader.Close()
                _indexReader.Close()
                Try
                    memory.Close()
                Catch ex As Exception
                End Try
                ' LastResults is replaced only when something was found, so a search with no
                ' hits keeps the previous list for ShowResult.
                ResultCount = Results.Count
                If Results.Count > 0 Then
                    LastResults.Clear()
                    LastResults.AddRange(Results)
                End If
                If Not Interrupt Then Exit For
                ' Both branches leave the loop, so only the first listed folder that has
                ' sun.dat is searched.
                Exit For
            End If
        Next
        h_s.IsRunning = False
        h_s.Message = IIf(ResultCount > 0,
            枅枢.旫斑曑 & 枅枢.旚斑曒 & 枅枢.旳斑曓 & 枅枢.旚斑曔 & 枅枢.旫斑曕 & 枅枢.新斑曖 &
            枅枢.旜斑曗 & 枅枢.斠斑曘 & 枅枢.旘斑曙 & 枅枢.旪斑曚 & 枅枢.斨斑曛 & 枅枢.斫斑曜 &
            枅枢.旳斑曝 & 枅枢.旋斑曞 & 枅枢.旯斑曟 & 枅枢.斚斑曠 & 枅枢.早斑曡 & 枅枢.旬斑曢 &
            枅枢.斖斑曣,
            枅枢.旑斑曤 & 枅枢.旝斑曥 & 枅枢.旰斑曦 & 枅枢.斨斑曧 & 枅枢.旉斑曨 & 枅枢.旴斑曩 &
            枅枢.旌斑曪 & 枅枢.旈斑曫 & 枅枢.料斑曬 & 枅枢.斡斑曭)
    End Sub

    ''' <summary>
    ''' Entry layout: path string, Int64 absolute offset just past this entry's word list, a
    ''' string, Int64 offset of this entry's block in sum2.dat, then an Int32 count and the
    ''' words. The reader must end positioned at the next entry. Terms are ANDed: a term with no
    ''' matching word leaves positions empty.
    ''' </summary>
    Private Sub ReadFileEntry(ByRef filePath As String, ByRef positions As List(Of Integer))
        Dim wordIndexes As New List(Of Integer)
        Dim wordList As IndexBuilder.WordList = Nothing
        filePath = _indexReader.ReadString()
        Dim skipOffset As Long = _indexReader.ReadInt64()
        Dim unusedText As String = _indexReader.ReadString()
        wordList.PositionsOffset = _indexReader.ReadInt64()
        Dim readWords As Boolean
        Dim foundIndex As Integer
        Dim pattern As String
        Dim starPosition As Short
        Dim positionArrays() As IndexBuilder.WordPositions
        Dim found As Boolean
        Dim p, q, r As Integer
        ' Term and word objects are reused for every entry, so results from the previous file
        ' are cleared first.
        For Each term As SearchTerm In Terms
            term.Positions.Clear()
            For Each word As SearchTerm.TermWord In term.Words
                word.Indexes.Clear()
                word.FromCache = False
            Next
        Next
        ' LoadCachedWords clears readWords only when every word of every term is cached for
        ' this file. Otherwise the list is read, and cached words still use their stored
        ' indexes.
        readWords = True
        If UseCache Then
            LoadCachedWords(filePath, readWords)
        End If
        If readWords Then
            ReadWordList(wordList)
        Else
            ' No word needs the list here, so it is skipped by seeking to the absolute offset.
            _indexReader.BaseStream.Seek(skipOffset, SeekOrigin.Begin)
        End If
        pattern = ""
        For Each term As SearchTerm In Terms
            found = False
            For Each word As SearchTerm.TermWord In term.Words
                If word.FromCache Then
                    If word.Indexes.Count > 0 Then
                        found = True
                        wordIndexes.AddRange(word.Indexes)
                    End If
                Else
                    pattern = word.Text
                    ' InStr is 1-based. 0 means an exact binary search. 1 means scanning the
                    ' whole list. Greater than 1 means scanning, but the first character must
                    ' match before the costlier MatchesWildcard test.
                    starPosition = InStr(pattern, 枅枢.斠斑曮)
                    Select Case starPosition
                        Case 0
                            foundIndex = FindWord(wordList.Words, pattern)
                            If foundIndex > -1 Then
                                wordIndexes.Add(foundIndex)
                                word.Indexes.Add(foundIndex)
                                found = True
                            End If
                        Case 1
                            For p = 0 To wordList.Words.Length - 1
                                If MatchesWildcard(pattern, wordList.Words(p)) Then
                                    word.Indexes.Add(p)
                                    wordIndexes.Add(p)
                                    found = True
                                End If
                            Next
                        Case Is > 1
                            For q = 0 To wordList.Words.Length - 1
                                If pattern(0) = wordList.Words(q)(0) AndAlso MatchesWildcard(pattern, wordList.Words(q)) Then
                                    word.Indexes.Add(q)
                                    wordIndexes.Add(q)
                                    found = True
                                End If
                            Next
                    End Select
                    ' Misses are stored too, with no indexes, so a word absent from this file
                    ' is not searched for again.
                    If UseCache Then
                        StoreWord(word, filePath)
                    End If
                End If
            Next
            ' Later terms of this entry are not looked up or cached once one term fails.
            If Not found Then
                positions.Clear()
                Return
            End If
        Next
        ' ReadPositions and FindIndex need the indexes ascending with no repeats. Duplicates
        ' come from words of different terms matching the same entry. The removal walks
        ' backward so that RemoveAt never shifts an element still to be compared.
        wordIndexes.Sort()
        For r = wordIndexes.Count - 1 To 1 Step -1
            If wordIndexes(r) = wordIndexes(r - 1) Then
                wordIndexes.RemoveAt(r)
            End If
        Next
        ' Sized by the highest wanted index. Terms must hold at least one term, or wordIndexes
        ' is empty here and Last() throws InvalidOperationException.
        ReDim positionArrays(wordIndexes.Last())
        If UseCache Then
            ' Cached indexes get their arrays filled here and are removed from wordIndexes, so
            ' only the remaining ones are read from sum2.dat.
            LoadCachedPositions(filePath, wordIndexes, positionArrays)
        End If
        If wordIndexes.Count > 0 Then
            ReadPositions(_positionsReader, wordList.PositionsOffset, positionArrays, wordIndexes)
        End If
        If UseCache Then
            ' Only indexes still in wordIndexes are stored, which are the ones just read from
            ' disk, so cached arrays are not added a second time.
            StorePositions(positionArrays, filePath, wordIndexes)
        End If
        For Each term As SearchTerm In Terms
            For Each word As SearchTerm.TermWord In term.Words
                For Each index As Integer In word.Indexes
                    term.Positions.AddRange(positionArrays(index).Positions)
                    If word.IncludeB Then
                        term.Positions.AddRange(positionArrays(index).PositionsB)
                    End If
                    If word.IncludeA Then
                        term.Positions.AddRange(positionArrays(index).PositionsA)
                    End If
                    If word.IncludeC Then
                        term.Positions.AddRange(positionArrays(index).PositionsC)
                    End If
                Next
            Next
        Next
        CombineTerms(Terms, positions)
    End Sub

    ''' <summary>
    ''' The stored count is the last index, so count + 1 strings are read; a stored 2 gives 3
    ''' words. FindWord depends on this list being sorted.
    ''' </summary>
    Public Sub ReadWordList(ByRef wordList As IndexBuilder.WordList)
        Dim count, i As Integer
        With _indexReader
            count = .ReadInt32()
            ReDim wordList.Words(count)
            For i = 0 To count
                wordList.Words(i) = .ReadString()
            Next
        End With
    End Sub

    ''' <summary>
    ''' The block starts with a Boolean that selects Int32 or UInt16 values. Each stored list is
    ''' preceded by its length field. Lists are read up to the highest wanted index, and lists
    ''' that are not wanted are skipped by byte count. wordIndexes must be ascending without
    ''' repeats, because listIndex only advances on a match.
    ''' </summary>
    Public Sub ReadPositions(ByRef reader As BinaryReader, ByRef offset As Long, ByRef positions() As IndexBuilder.WordPositions, ByRef wordIndexes As List(Of Integer))
        Dim listIndex As Integer = 0
        reader.BaseStream.Seek(offset, SeekOrigin.Begin)
        Dim count, i, length, j, shortCount, k, shortLength, m As Integer
        With reader
            If .ReadBoolean() Then
                ' The stored total is read only to move past it; the loop stops at the highest
                ' wanted index.
                count = .ReadInt32()
                count = wordIndexes.Last()
                For i = 0 To count
                    ' In this branch the field is the upper bound. A value of 3 means 4 Int32
                    ' values, and 16 bytes when skipped.
                    length = .ReadInt32()
                    If i = wordIndexes(listIndex) Then
                        listIndex += 1
                        ReDim positions(i).Positions(length)
                        For j = 0 To length
                            positions(i).Positions(j) = .ReadInt32()
                        Next
                    Else
                        .ReadBytes(4 * (length + 1))
                    End If
                Next
            Else
                shortCount = .ReadUInt16() - 1
                shortCount = wordIndexes.Last()
                For k = 0 To shortCount
                    ' In this branch the stored field is the count. A value of 3 gives an
                    ' upper bound of 2, so 3 UInt16 values are read, and 6 bytes are skipped
                    ' otherwise.
                    shortLength = .ReadUInt16() - 1
                    If k = wordIndexes(listIndex) Then
                        listIndex += 1
                        ReDim positions(k).Positions(shortLength)
                        For m = 0 To shortLength
                            positions(k).Positions(m) = .ReadUInt16()
                        Next
                    Else
                        .ReadBytes(2 * (shortLength + 1))
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Each entry of Module1.Separators gets 枅枢.旊斑服 inserted before it, and the text is then split on
    ''' 枅枢.旌斑朎. If reading fails, the message is shown and whatever text is in builder is still
    ''' split.
    ''' </summary>
    Private Function LoadText(ByVal filePath As String) As String()
        Dim unusedList As New List(Of String)
        Dim unusedText As String = ""
        Dim builder As New StringBuilder()
        Dim separators() As String
        Try
            TextExtractor.AppendFileText(builder, filePath, Nothing)
        Catch ex As Exception
            MsgBox(枅枢.早斑曯 & 枅枢.斪斑曰 & 枅枢.於斑曱 & 枅枢.斨斑曲 & 枅枢.斮斑曳 & 枅枢.斸斑更 &
                枅枢.斣斑曵 & 枅枢.旘斑曶 & 枅枢.旨斑曷 & 枅枢.旞斑書 & 枅枢.旬斑曹 & 枅枢.斢斑曺 &
                枅枢.旝斑曻 & 枅枢.旊斑曼 & 枅枢.斷斑曽 & 枅枢.方斑曾 & 枅枢.斶斑替 & 枅枢.斚斑最 &
                枅枢.斑斑朁 & 枅枢.斫斑朂 & 枅枢.旮斑會 & 枅枢.斦斑朄 & 枅枢.施斑朅 & 枅枢.旝斑朆 &
                枅枢.斪斑朇 & 枅枢.斚斑月 & 枅枢.旊斑有 & 枅枢.斵斑朊 & 枅枢.旙斑朋 & 枅枢.斚斑朌 &
                vbCrLf & filePath & vbCrLf & ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
        End Try
        For Each marker As String In Module1.Separators
            builder.Replace(marker, 枅枢.旊斑服 & marker)
        Next
        separators = New String() {枅枢.旌斑朎}
        ' StringSplitOptions.None keeps empty pieces, so piece numbers stay aligned with
        ' stored positions.
        Return builder.ToString().Split(separators, StringSplitOptions.None)
    End Function

    ''' <summary>
    ''' resultNumber is 1-based into LastResults; 0 or a value past the count throws
    ''' ArgumentOutOfRangeException. The viewer file Module1.HitsPath is overwritten on every call.
    ''' </summary>
    Public Sub ShowResult(ByVal resultNumber As Integer)
        Dim half As Integer = ContextWidth \ 2
        SelectedResult = resultNumber
        Dim builder As StringBuilder
        Dim lines() As String
        Dim content As String
        Dim isRichText As Boolean
        Dim groups As List(Of List(Of Long))
        Dim lastPosition As Integer
        Dim extension As String
        Dim j As Integer
        Dim group As List(Of Long)
        Dim lineGroup As List(Of Long)
        Dim lineIndex As Integer
        h_s.Message = 枅枢.旍斑朏 & 枅枢.斔斑朐 & 枅枢.斱斑朑 & 枅枢.日斑朒 & 枅枢.旃斑朓 & 枅枢.旌斑朔 &
            枅枢.料斑朕 & 枅枢.旀斑朖 & 枅枢.斣斑朗 & 枅枢.斘斑朘 & 枅枢.新斑朙 & 枅枢.斜斑朚 &
            枅枢.旊斑望 & 枅枢.斫斑朜 & 枅枢.旨斑朝 & 枅枢.斩斑朞 & 枅枢.斑斑期 & 枅枢.旜斑朠 &
            枅枢.斷斑朡
        builder = New StringBuilder()
        isRichText = False
        With LastResults(resultNumber - 1)
            ' A missing file gets a message naming its path written in place of passages.
            If Not File.Exists(.FilePath) Then
                File.WriteAllText(Module1.HitsPath, 枅枢.斗斑朢 & 枅枢.旚斑朣 & 枅枢.斬斑朤 & 枅枢.旪斑朥 & 枅枢.旃斑朦 & 枅枢.旚斑朧 &
                    枅枢.旃斑木 & 枅枢.旚斑朩 & 枅枢.族斑未 & 枅枢.旖斑末 & 枅枢.旰斑本 & 枅枢.旖斑札 &
                    枅枢.斝斑朮 & 枅枢.斬斑术 & 枅枢.斢斑朰 & 枅枢.斷斑朱 & 枅枢.斨斑朲 & 枅枢.旑斑朳 &
                    枅枢.斩斑朴 & 枅枢.旫斑朵 & 枅枢.旛斑朶 & 枅枢.斧斑朷 & 枅枢.斾斑朸 & 枅枢.旕斑朹 &
                    枅枢.斴斑机 & 枅枢.旘斑朻 & 枅枢.斫斑朼 & 枅枢.旗斑朽 & 枅枢.斫斑朾 & 枅枢.斵斑朿 &
                    枅枢.旀斑杀 & 枅枢.既斑杁 & 枅枢.旰斑杂 & 枅枢.旁斑权 & 枅枢.旚斑杄 & 枅枢.斸斑杅 &
                    .FilePath, Encoding.UTF8)
                Return
            End If
            lines = LoadText(.FilePath)
            extension = Path.GetExtension(.FilePath).ToLower()
            ' The extension is lowercased first, so case does not affect the choice of
            ' rich-text output.
            Select Case extension
                Case 枅枢.斲斑杆 & 枅枢.斥斑杇 & 枅枢.斧斑杈 & 枅枢.斬斑杉 & 枅枢.斓斑杊,
                    枅枢.旃斑杋 & 枅枢.旉斑杌 & 枅枢.旣斑杍 & 枅枢.旬斑李 & 枅枢.斾斑杏
                    isRichText = True
            End Select
        End With
        groups = New List(Of List(Of Long))
        lastPosition = LastResults(resultNumber - 1).Positions.Count - 1
        ' Positions are ascending. A position joins the current group while its gap to the
        ' previous one is at most ContextWidth. With 222, the positions 10, 200 and 500 give
        ' the groups {10, 200} and {500}. j is advanced inside the loop so grouped positions
        ' are not started again.
        For j = 0 To lastPosition
            group = New List(Of Long)
            group.Add(LastResults(resultNumber - 1).Positions(j))
            If j <> lastPosition Then
                Do While j < lastPosition AndAlso LastResults(resultNumber - 1).Positions(j + 1) - LastResults(resultNumber - 1).Positions(j) <= ContextWidth
                    j += 1
                    group.Add(LastResults(resultNumber - 1).Positions(j))
                Loop
            End If
            groups.Add(group)
        Next
        ' Set before Header is read below, because the default header embeds HitCount.
        HitCount = LastResults(resultNumber - 1).Positions.Count
        If isRichText Then
            For Each lineGroup In groups
                builder.Append(枅枢.料斑材 & 枅枢.斷斑村 & 枅枢.斖斑杒 & 枅枢.旜斑杓 & 枅枢.斩斑杔 & 枅枢.旬斑杕 &
                    枅枢.旕斑杖 & 枅枢.旃斑杗 & 枅枢.斳斑杘 & 枅枢.旣斑杙 & 枅枢.旊斑杚 & 枅枢.斤斑杛 &
                    枅枢.斾斑杜 & 枅枢.斣斑杝 & 枅枢.旍斑杞 & 枅枢.旳斑束 & 枅枢.旔斑杠 & 枅枢.斘斑条 &
                    枅枢.旍斑杢 & 枅枢.斦斑杣 & 枅枢.旃斑杤 & 枅枢.斨斑来 & 枅枢.斺斑杦 & 枅枢.斣斑杧 &
                    枅枢.族斑杨 & 枅枢.旰斑杩 & 枅枢.斦斑杪 & 枅枢.斡斑杫 & 枅枢.旣斑杬 & 枅枢.斧斑杭 &
                    枅枢.斛斑杮 & 枅枢.旑斑杯 & 枅枢.斡斑杰 & 枅枢.斛斑東 & 枅枢.旰斑杲 & 枅枢.旧斑杳 &
                    枅枢.旃斑杴 & 枅枢.方斑杵 & 枅枢.於斑杶 & 枅枢.旊斑杷 & 枅枢.斞斑杸 & 枅枢.旃斑杹 &
                    枅枢.方斑杺 & 枅枢.斖斑杻 & 枅枢.旝斑杼 & 枅枢.旌斑杽 & 枅枢.於斑松 & 枅枢.斷斑板 &
                    枅枢.旛斑枀 & 枅枢.旰斑极 & 枅枢.旔斑枂 & 枅枢.旰斑枃 & 枅枢.旁斑构 & 枅枢.旖斑枅 &
                    枅枢.旪斒斑 & 枅枢.斧斒斒 & 枅枢.斟斒斓 & 枅枢.旊斒斔 & 枅枢.旦斒斕 & 枅枢.旚斒斖 &
                    枅枢.旒斒斗 & 枅枢.斤斒斘 & 枅枢.旧斒料 & 枅枢.斸斒斚 & 枅枢.旤斒斛 & 枅枢.斲斒斜 &
                    枅枢.旌斒斝 & 枅枢.旴斒斞 & Font.Size & 枅枢.旭斒斟 & 枅枢.旑斒斠 & 枅枢.斢斒斡 &
                    枅枢.旰斒斢 & 枅枢.斧斒斣 & 枅枢.旄斒斤 & 枅枢.旅斒斥 & 枅枢.斱斒斦 & 枅枢.料斒斧 &
                    枅枢.斤斒斨 & 枅枢.旫斒斩 & 枅枢.斜斒斪)
                builder.Append(GetLines(lines, lineGroup(0) - half, lineGroup(0), True) & 枅枢.斛斒斫)
                For lineIndex = 1 To lineGroup.Count - 1
                    builder.Append(GetLines(lines, lineGroup(lineIndex - 1) + 1, lineGroup(lineIndex), True) & 枅枢.斧斒斬)
                Next
                builder.Append(GetLines(lines, lineGroup(lineGroup.Count - 1) + 1, lineGroup(lineGroup.Count - 1) + half, False) & 枅枢.旡斒断)
                builder.Append(枅枢.旛斒斮 & 枅枢.旊斒斯 & 枅枢.斕斒新 & 枅枢.旭斒斱 & 枅枢.旤斒斲 & 枅枢.斢斒斳 &
                    枅枢.旬斒斴 & 枅枢.旍斒斵 & 枅枢.斧斒斶 & 枅枢.旯斒斷 & 枅枢.斑斒斸 & 枅枢.斳斒方 &
                    枅枢.斨斒斺 & 枅枢.旂斒斻 & 枅枢.日斒於 & 枅枢.族斒施 & 枅枢.斤斒斾 & 枅枢.斺斒斿 &
                    枅枢.旮斒旀 & 枅枢.斕斒旁 & 枅枢.斢斒旂 & 枅枢.斔斒旃 & 枅枢.族斒旄)
            Next
            builder.Replace(vbCr, 枅枢.旊斒旅 & 枅枢.斕斒旆 & 枅枢.斲斒旇 & 枅枢.断斒旈 & 枅枢.斣斒旉 & 枅枢.旖斒旊 &
                枅枢.斡斒旋 & 枅枢.旓斒旌)
            ' Doubled tabs are collapsed before tabs are replaced, so each tab run becomes one
            ' replacement.
            builder.Replace(vbTab & vbTab, vbTab)
            builder.Replace(vbTab & 枅枢.旒斒旍 & vbTab, vbTab)
            builder.Replace(vbTab, 枅枢.旍斒旎 & 枅枢.旖斒族 & 枅枢.旋斒旐 & 枅枢.旔斒旑 & 枅枢.旈斒旒 & 枅枢.斜斒旓 &
                枅枢.旚斒旔 & 枅枢.斝斒旕 & 枅枢.旔斒旖)
            content = Header & 枅枢.旎斒旗 & 枅枢.旮斒旘 & 枅枢.旖斒旙 & 枅枢.旖斒旚 & 枅枢.旇斒旛 & builder.ToString() & Footer
        Else
            For Each lineGroup In groups
                builder.Append(GroupStart & 枅枢.斺斒旜)
                builder.Append(GetLines(lines, lineGroup(0) - half, lineGroup(0), True) & 枅枢.旘斒旝)
                For lineIndex = 1 To lineGroup.Count - 1
                    builder.Append(GetLines(lines, lineGroup(lineIndex - 1) + 1, lineGroup(lineIndex), True) & 枅枢.旁斒旞)
                Next
                builder.Append(GetLines(lines, lineGroup(lineGroup.Count - 1) + 1, lineGroup(lineGroup.Count - 1) + half, False) & 枅枢.早斒旟)
                builder.Append(GroupEnd)
            Next
            builder.Replace(vbCrLf, 枅枢.旆斒无 & 枅枢.斥斒旡 & 枅枢.旞斒既 & 枅枢.旱斒旣 & 枅枢.旎斒旤 & 枅枢.斦斒日)
            content = Header & builder.ToString() & Footer
        End If
        File.WriteAllText(Module1.HitsPath, content, Encoding.UTF8)
    End Sub

    Private Function GetLines(ByRef lines() As String, ByRef fromLine As Long, ByRef toLine As Long, Optional ByVal markLast As Boolean = True) As String
        Dim builder As New StringBuilder()
        ' fromLine is 1-based: line n is lines(n - 1). toLine is capped so that the final piece
        ' of the split array can still be marked, or output after a hit.
        If fromLine < 1 Then
            fromLine = 1
        End If
        If toLine > lines.Length Then
            toLine = lines.Length + If(markLast, 0, 1)
        End If
        Dim lineNumber As Long
        For lineNumber = fromLine To toLine - 1
            ' An out-of-range index ends the context early instead of failing the whole
            ' passage.
            Try
                builder.Append(lines(lineNumber - 1) & 枅枢.斨斒旦)
            Catch ex As Exception
                Exit For
            End Try
        Next
        Try
            ' Replacements run before the marked line is appended, so MarkStart and MarkEnd
            ' are never rewritten.
            builder.Replace(枅枢.方斒旧, 枅枢.斞斒旨 & 枅枢.斺斒早 & 枅枢.旓斒旪 & 枅枢.新斒旫)
            builder.Replace(枅枢.斗斒旬, 枅枢.旪斒旭 & 枅枢.旊斒旮 & 枅枢.旚斒旯 & 枅枢.旊斒旰)
            If markLast Then
                ' If toLine is below 1, this throws and is caught, so the passage comes back
                ' without a marked line.
                builder.Append(MarkStart & lines(toLine - 1).Replace(vbTab, "") & MarkEnd)
            End If
        Catch ex As Exception
        End Try
        Return builder.ToString()
    End Function

    Private Sub CombineTerms(ByVal termList As List(Of SearchTerm), ByVal result As List(Of Integer))
        Dim i, pass, j As Integer
        Dim term As SearchTerm
        Dim k As Integer
        ' A single term needs only sorting; its positions are the result.
        If termList.Count = 1 Then
            With termList(0)
                .Positions.Sort()
            End With
            result.AddRange(termList(0).Positions)
            Return
        End If
        For i = 0 To termList.Count - 1
            termList(i).Positions.Sort()
        Next
        ' The number of passes is one less than the number of terms. In each pass, every
        ' neighbouring pair is filtered in turn, so a removal in the last term can reach the
        ' first. The Distance and Ordered of term j govern the pair (j, j + 1). In ordered
        ' mode term j stays first, so the direction is fixed.
        For pass = 1 To termList.Count - 1
            For j = 0 To termList.Count - 2
                If termList(j).Positions.Count > termList(j + 1).Positions.Count OrElse termList(j).Ordered Then
                    IntersectNear(termList(j).Positions, termList(j + 1).Positions, termList(j).Distance, termList(j).Ordered)
                Else
                    IntersectNear(termList(j + 1).Positions, termList(j).Positions, termList(j).Distance, termList(j).Ordered)
                End If
            Next
        Next
        For Each term In termList
            If term.Positions.Count = 0 Then
                Return
            End If
            result.AddRange(term.Positions)
        Next
        ' The union of all surviving positions is sorted and deduplicated backward, giving
        ' ResultFile.Positions in ascending order.
        result.Sort()
        For k = result.Count - 2 To 0 Step -1
            If result(k + 1) = result(k) Then
                result.RemoveAt(k + 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The second list is filtered against the already-filtered first list. In ordered mode, an
    ''' item of first needs an item of second strictly after it within distance, and an item of
    ''' second needs an item of first strictly before it.
    ''' </summary>
    Private Sub IntersectNear(ByVal first As List(Of Integer), ByVal second As List(Of Integer), ByVal distance As Integer, ByVal ordered As Boolean)
        Dim i, j, k, l As Integer
        If Not ordered Then
            For i = first.Count - 1 To 0 Step -1
                If Not HasNear(second, first(i), distance) Then
                    first.RemoveAt(i)
                End If
            Next
            For j = second.Count - 1 To 0 Step -1
                If Not HasNear(first, second(j), distance) Then
                    second.RemoveAt(j)
                End If
            Next
        Else
            For k = first.Count - 1 To 0 Step -1
                If Not HasFollowing(second, first(k), distance) Then
                    first.RemoveAt(k)
                End If
            Next
            For l = second.Count - 1 To 0 Step -1
                If Not HasPreceding(first, second(l), distance) Then
                    second.RemoveAt(l)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' list must be ascending. A match needs list(middle) strictly below value and at most
    ''' distance below it.
    ''' </summary>
    Private Function HasPreceding(ByRef list As List(Of Integer), ByRef value As Integer, ByRef distance As Short) As Boolean
        Dim low As Integer = 0
        Dim high As Integer = list.Count - 1
        Do While low <= high
            Dim middle As Integer = (low + high) \ 2
            Dim difference As Integer = value - list(middle)
            If difference <= distance AndAlso difference > 0 Then
                Return True
            End If
            If value <= list(middle) Then
                high = middle - 1
            Else
                low = middle + 1
            End If
        Loop
        Return False
    End Function

    ''' <summary>
    ''' list must be ascending. The difference must be 1 to distance; an equal value does not
    ''' count.
    ''' </summary>
    Private Function HasFollowing(ByRef list As List(Of Integer), ByRef value As Integer, ByRef distance As Short) As Boolean
        Dim low As Integer = 0
        Dim high As Integer = list.Count - 1
        Do While low <= high
            Dim middle As Integer = (low + high) \ 2
            Dim difference As Integer = list(middle) - value
            If difference <= distance AndAlso difference > 0 Then
                Return True
            End If
            If value < list(middle) Then
                high = middle - 1
            Else
                low = middle + 1
            End If
        Loop
        Return False
    End Function

    ''' <summary>
    ''' list must be ascending. A miss probes the elements on both sides of where value would
    ''' sit, so the nearest one is tested. Example: {5, 20}, value 17, distance 3 gives True
    ''' through 20.
    ''' </summary>
    Private Function HasNear(ByRef list As List(Of Integer), ByRef value As Integer, ByRef distance As Short) As Boolean
        Dim low As Integer = 0
        Dim high As Integer = list.Count - 1
        Do While low <= high
            Dim middle As Integer = (low + high) \ 2
            Dim difference As Integer = Math.Abs(value - list(middle))
            If difference <= distance Then
                Return True
            End If
            If value < list(middle) Then
                high = middle - 1
            Else
                low = middle + 1
            End If
        Loop
        Return False
    End Function

    ''' <summary>
    ''' wordIndexes must be ascending for FindIndex. Each found index is used before RemoveAt
    ''' shortens the list.
    ''' </summary>
    Private Sub LoadCachedPositions(ByRef folder As String, ByRef wordIndexes As List(Of Integer), ByRef positions() As IndexBuilder.WordPositions)
        Dim cacheIndex As Integer = FindPositionCache(folder, cacheIndex)
        Dim found As Integer
        If cacheIndex > -1 Then
            For Each entry As FolderPositionCache.CachedPositions In _positionCache(cacheIndex).Entries
                found = FindIndex(wordIndexes, entry.WordIndex)
                If found > -1 Then
                    positions(wordIndexes(found)) = entry.Positions
                    wordIndexes.RemoveAt(found)
                End If
            Next
        End If
    End Sub

    Private Function FindPositionCache(ByRef folder As String, ByRef startIndex As Integer) As Integer
        Dim i As Integer
        For i = 0 To _positionCache.Count - 1
            If _positionCache(i).Folder = folder Then
                Return i
            End If
        Next
        Return -1
    End Function

    Private Sub StorePositions(ByRef positions() As IndexBuilder.WordPositions, ByRef folder As String, ByRef wordIndexes As List(Of Integer))
        Dim cache As FolderPositionCache
        Dim cacheIndex As Integer = FindPositionCache(folder, cacheIndex)
        Dim i As Integer
        Dim entry As FolderPositionCache.CachedPositions
        If cacheIndex > -1 Then
            cache = _positionCache(cacheIndex)
        Else
            cache = New FolderPositionCache With {.Folder = folder}
            _positionCache.Add(cache)
        End If
        For i = 0 To wordIndexes.Count - 1
            entry.WordIndex = wordIndexes(i)
            entry.Positions = positions(entry.WordIndex)
            ' CachedPositions is a structure, so Add stores a copy and reusing entry on each
            ' pass is fine.
            cache.Entries.Add(entry)
        Next
    End Sub

    ''' <summary>
    ''' Words are matched by exact text. readWords becomes False only when the count from the
    ''' cache equals the total number of words.
    ''' </summary>
    Private Sub LoadCachedWords(ByRef folder As String, ByRef readWords As Boolean)
        Dim cacheIndex As Integer = FindWordCache(folder, cacheIndex)
        If cacheIndex > -1 Then
            Dim total As Short = 0
            Dim fromCache As Short = 0
            For Each term As SearchTerm In Terms
                For Each word As SearchTerm.TermWord In term.Words
                    total += 1S
                    For Each cached As FolderWordCache.CachedWord In _wordCache(cacheIndex).Words
                        If word.Text = cached.Word Then
                            word.Indexes.AddRange(cached.Indexes)
                            word.FromCache = True
                            fromCache += 1S
                            Exit For
                        End If
                    Next
                Next
            Next
            readWords = Not (fromCache = total)
        End If
    End Sub

    Private Function FindWordCache(ByRef folder As String, ByRef startIndex As Integer) As Integer
        Dim i As Integer
        For i = 0 To _wordCache.Count - 1
            If _wordCache(i).Folder = folder Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' One entry per word text per file; an existing text leaves its entry untouched.
    ''' </summary>
    Private Sub StoreWord(ByRef word As SearchTerm.TermWord, ByRef folder As String)
        Dim cache As FolderWordCache
        Dim cacheIndex As Integer = FindWordCache(folder, cacheIndex)
        Dim entry As FolderWordCache.CachedWord
        If cacheIndex > -1 Then
            cache = _wordCache(cacheIndex)
            For Each cached As FolderWordCache.CachedWord In cache.Words
                If cached.Word = word.Text Then
                    Return
                End If
            Next
        Else
            cache = New FolderWordCache With {.Folder = folder}
            _wordCache.Add(cache)
        End If
        entry.Word = word.Text
        entry.Found = word.Indexes.Count > 0
        ' ToArray copies, so clearing word.Indexes for the next entry does not empty the
        ' cache.
        entry.Indexes = word.Indexes.ToArray()
        cache.Words.Add(entry)
    End Sub

    ''' <summary>
    ''' words must be sorted in the order the &lt; operator here compares strings. Returns -1
    ''' when the word is absent or the array is empty.
    ''' </summary>
    Public Shared Function FindWord(ByRef words() As String, ByVal searched As String) As Integer
        Dim low As Integer = 0
        Dim high As Integer = words.Length - 1
        Do While low <= high
            Dim middle As Integer = (low + high) \ 2
            If searched = words(middle) Then
                Return middle
            End If
            If searched < words(middle) Then
                high = middle - 1
            Else
                low = middle + 1
            End If
        Loop
        Return -1
    End Function

    Private Function FindIndex(ByRef list As List(Of Integer), ByRef value As Integer) As Integer
        Dim low As Integer = 0
        Dim high As Integer = list.Count - 1
        Do While low <= high
            Dim middle As Integer = (low + high) \ 2
            If value = list(middle) Then
                Return middle
            End If
            If value < list(middle) Then
                high = middle - 1
            Else
                low = middle + 1
            End If
        Loop
        Return -1
    End Function

    ''' <summary>
    ''' Parts are split on 枅枢.旬斒旲 with empty pieces dropped and must appear in order. Each later
    ''' part is searched from one character after where the previous part began, so parts may
    ''' overlap.
    ''' </summary>
    Private Function MatchesWildcard(ByRef pattern As String, ByRef candidate As String) As Boolean
        Dim parts() As String
        Dim foundAt, start, i As Short
        parts = pattern.Split(New String() {枅枢.旬斒旲}, StringSplitOptions.RemoveEmptyEntries)
        foundAt = 1
        start = 1
        For i = 0 To parts.Length - 1
            foundAt = InStr(start, candidate, parts(i))
            ' The first part must start the candidate unless the pattern begins with 枅枢.斷斒旳.
            If i = 0 AndAlso foundAt > 1 AndAlso pattern(0) <> 枅枢.斷斒旳 Then
                Return False
            End If
            If foundAt = 0 Then
                Return False
            End If
            If foundAt < start Then
                Return False
            End If
            start = foundAt + 1
        Next
        ' The last part must end the candidate unless the pattern ends with 枅枢.日斒旴.
        If pattern.Last() <> 枅枢.日斒旴 AndAlso Not candidate.EndsWith(parts.Last()) Then
            Return False
        End If
        Return True
    End Function

    Public Class FolderWordCache
        Public Folder As String
        Public Words As New List(Of CachedWord)

        Public Structure CachedWord
            Public Found As Boolean
            Public Word As String
            Public Indexes() As Integer
        End Structure
    End Class

    Public Class FolderPositionCache
        Public Folder As String
        Public Entries As New List(Of CachedPositions)

        Public Structure CachedPositions
            Public WordIndex As Integer
            Public Positions As IndexBuilder.WordPositions
        End Structure
    End Class

    ''' <summary>
    ''' Written by the search thread and polled by the caller to show progress.
    ''' </summary>
    Public Class Search_headers
        Public curfilenumber As Integer
        Public SearchThread As Thread
        Public sourcefile As String
        Public FolderCount As Integer
        Public FoundCount As Integer
        Public IsRunning As Boolean
        Public Message As String
    End Class

    Public Class SearchTerm
        Public Positions As New List(Of Integer)
        Public Words As New List(Of TermWord)
        ''' <summary>
        ''' This term's Distance and Ordered apply between it and the next term in Terms. The
        ''' default of 1 accepts only adjacent positions.
        ''' </summary>
        Public Distance As Short = 1
        Public Ordered As Boolean = False

        Public Class TermWord
            Public FromCache As Boolean
            Public Indexes As New List(Of Integer)
            Public Text As String
            Public IncludeA As Boolean = False
            Public IncludeB As Boolean = False
            Public IncludeC As Boolean = False
        End Class
    End Class

    Public Class ResultFile
        Public FilePath As String
        Public Positions As New List(Of Integer)
    End Class
End Class
