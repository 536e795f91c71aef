' Runs a positional search over a prebuilt word index and renders one chosen result as a viewer
' file. StartSearch resets state, trims or clears the caches and starts SearchFolders on a worker
' thread. SearchFolders loads a folder's index into memory and calls ReadFileEntry per indexed
' file, which resolves each term's words to word-list indexes, reads their positions from a
' separate positions file and merges terms through CombineTerms and IntersectNear. Matching files
' go to Results and, when there are any, replace LastResults, which ShowResult reads to group
' nearby hits, cut context from the file's text with LoadText and GetLines, and write Header,
' excerpts and Footer to Module1.HitsPath. While UseCache is set, word lookups and position lists
' are kept per indexed file path in two in-memory caches, and Status carries progress and the
' final message from the worker.
Imports System.IO
Imports System.Text
Imports System.Threading

Friend Class Search

#Region "משתנים גלובאליים"
    Private _header As String = ""
    ''' <summary>
    ''' Maximum gap between consecutive positions for them to share one excerpt in ShowResult; half
    ''' of it, 111 by integer division of the default 222, sets how far context reaches before a
    ''' group's first hit and after its last.
    ''' </summary>
    Public ContextWidth As Integer = 222
    ''' <summary>
    ''' Font.Name and Font.Size go into the default Header, and Font.Size into the rich-text group
    ''' markup, so Font must be set before ShowResult builds either, or reading its members throws
    ''' NullReferenceException.
    ''' </summary>
    Public Font As Font
    ''' <summary>
    ''' Backing store for HitCount; because HitCount converts it with CInt, the initial Nothing
    ''' reads as 0 until ShowResult assigns a count.
    ''' </summary>
    Private _hitCount As Object

    ''' <summary>
    ''' Appended once after all excerpts in both ShowResult branches; the default is assembled from
    ''' SearchChars pieces with vbCrLf breaks and can be replaced through the setter.
    ''' </summary>
    Public Property Footer As String = SearchChars.斞斑旜 & SearchChars.无斑旝 & SearchChars.旪斑旞 & SearchChars.无斑旟 & SearchChars.斟斑无 & SearchChars.旬斑旡 &
        SearchChars.斱斑既 & SearchChars.斶斑旣 & SearchChars.斘斑旤 & SearchChars.方斑日 & SearchChars.斪斑旦 & SearchChars.族斑旧 &
        SearchChars.旃斑旨 & SearchChars.日斑早 & SearchChars.斒斑旪 & SearchChars.斲斑旫 & SearchChars.旍斑旬 & SearchChars.斑斑旭 &
        SearchChars.斶斑旮 & SearchChars.斕斑旯 & SearchChars.斷斑旰 & SearchChars.斧斑旱 & SearchChars.斳斑旲 & SearchChars.旅斑旳 &
        SearchChars.斘斑旴 & SearchChars.斘斑旵 & SearchChars.斫斑时 & SearchChars.旇斑旷 & SearchChars.早斑旸 & SearchChars.斪斑旹 &
        SearchChars.斞斑旺 & SearchChars.旭斑旻 & SearchChars.旯斑旼 & SearchChars.旗斑旽 & SearchChars.斥斑旾 & SearchChars.旟斑旿 &
        SearchChars.旁斑昀 & SearchChars.斑斑昁 & SearchChars.旜斑昂 & SearchChars.斓斑昃 & SearchChars.斱斑昄 & SearchChars.斓斑昅 &
        SearchChars.斨斑昆 & SearchChars.斞斑昇 & SearchChars.旉斑昈 & SearchChars.旤斑昉 & SearchChars.旈斑昊 & SearchChars.斦斑昋 &
        SearchChars.旂斑昌 & SearchChars.无斑昍 & SearchChars.旓斑明 & SearchChars.斤斑昏 & SearchChars.旨斑昐 & SearchChars.旲斑昑 &
        SearchChars.方斑昒 & SearchChars.斶斑易 & SearchChars.斲斑昔 & SearchChars.旡斑昕 & SearchChars.旉斑昖 & SearchChars.斧斑昗 &
        SearchChars.料斑昘 & SearchChars.旯斑昙 & SearchChars.斦斑昚 & SearchChars.斱斑昛 & SearchChars.早斑昜 & SearchChars.於斑昝 &
        SearchChars.斬斑昞 & SearchChars.旘斑星 & SearchChars.斨斑映 & vbCrLf & SearchChars.斛斑昡 & SearchChars.斶斑昢 &
        SearchChars.斲斑昣 & SearchChars.旣斑昤 & SearchChars.斢斑春 & SearchChars.旪斑昦 & SearchChars.旦斑昧 & SearchChars.斪斑昨 &
        SearchChars.斡斑昩 & SearchChars.斱斑昪 & SearchChars.旑斑昫 & SearchChars.旲斑昬 & SearchChars.斕斑昭 & SearchChars.旡斑昮 &
        SearchChars.斕斑是 & SearchChars.旁斑昰 & SearchChars.旐斑昱 & SearchChars.旴斑昲 & SearchChars.旬斑昳 & SearchChars.无斑昴 &
        SearchChars.斣斑昵 & SearchChars.斝斑昶 & SearchChars.斵斑昷 & SearchChars.斝斑昸 & SearchChars.斴斑昹 & SearchChars.斳斑昺 &
        SearchChars.无斑昻 & SearchChars.旨斑昼 & SearchChars.断斑昽 & SearchChars.斬斑显 & SearchChars.斝斑昿 & SearchChars.无斑晀 &
        SearchChars.斒斑晁 & SearchChars.日斑時 & SearchChars.斴斑晃 & SearchChars.旀斑晄 & SearchChars.斝斑晅 & vbCrLf &
        SearchChars.方斑晆 & SearchChars.新斑晇 & SearchChars.旴斑晈 & SearchChars.旎斑晉 & SearchChars.旳斑晊 & SearchChars.旒斑晋 &
        SearchChars.旰斑晌 & vbCrLf & SearchChars.斖斑晍 & SearchChars.旯斑晎 & SearchChars.斟斑晏 & SearchChars.旍斑晐 &
        SearchChars.旲斑晑 & SearchChars.旝斑晒 & SearchChars.斢斑晓

    ''' <summary>
    ''' GroupStart and GroupEnd wrap each excerpt only in the plain-text branch of ShowResult; the
    ''' rich-text branch writes its own inline SearchChars markup per group instead.
    ''' </summary>
    Public Property GroupEnd As String = SearchChars.斴斑晔 & SearchChars.旄斑晕 & SearchChars.斛斑晖 & SearchChars.旄斑晗 & SearchChars.斺斑晘 & SearchChars.断斑晙

    Public Property GroupStart As String = SearchChars.斤斑晚 & SearchChars.斴斑晛 & SearchChars.旣斑晜 & SearchChars.旄斑晝 & SearchChars.斳斑晞 & SearchChars.旇斑晟

    ''' <summary>
    ''' MarkStart and MarkEnd enclose the hit line that GetLines appends when markLast is True,
    ''' after tab characters have been stripped from that line.
    ''' </summary>
    Public Property MarkEnd As String = SearchChars.旋斑晠 & SearchChars.旃斑晡 & SearchChars.旣斑晢 & SearchChars.斜斑晣 & SearchChars.斢斑晤 & SearchChars.斠斑晥 &
        SearchChars.旪斑晦 & SearchChars.斕斑晧

    Public Property MarkStart As String = SearchChars.斣斑晨 & SearchChars.旱斑晩 & SearchChars.斤斑晪 & SearchChars.断斑晫 & SearchChars.斳斑晬 & SearchChars.斚斑晭 &
        SearchChars.斩斑普 & SearchChars.斒斑景 & SearchChars.旓斑晰 & SearchChars.旡斑晱 & SearchChars.斵斑晲 & SearchChars.斢斑晳 &
        SearchChars.旭斑晴 & SearchChars.斘斑晵 & SearchChars.旓斑晶 & SearchChars.斤斑晷 & SearchChars.斴斑晸 & SearchChars.旂斑晹 &
        SearchChars.斻斑智 & SearchChars.斖斑晻 & SearchChars.族斑晼 & SearchChars.斻斑晽 & SearchChars.旓斑晾 & SearchChars.旃斑晿 &
        SearchChars.斑斑暀 & SearchChars.斴斑暁 & SearchChars.旱斑暂 & SearchChars.族斑暃 & SearchChars.旤斑暄 & SearchChars.旈斑暅 &
        SearchChars.旇斑暆 & SearchChars.旉斑暇 & SearchChars.斨斑暈 & SearchChars.旴斑暉 & SearchChars.旌斑暊 & SearchChars.旈斑暋 &
        SearchChars.斕斑暌 & SearchChars.於斑暍 & SearchChars.旧斑暎 & SearchChars.斤斑暏 & SearchChars.斕斑暐 & SearchChars.旨斑暑 &
        SearchChars.斾斑暒 & SearchChars.旱斑暓 & SearchChars.方斑暔 & SearchChars.斞斑暕 & SearchChars.旯斑暖 & SearchChars.旯斑暗 &
        SearchChars.斴斑暘 & SearchChars.旟斑暙 & SearchChars.旔斑暚 & SearchChars.旬斑暛 & SearchChars.斤斑暜 & SearchChars.断斑暝 &
        SearchChars.斵斑暞 & SearchChars.旆斑暟 & SearchChars.斾斑暠 & SearchChars.斳斑暡 & SearchChars.旭斑暢 & SearchChars.旮斑暣 &
        SearchChars.斵斑暤

    ''' <summary>
    ''' One FolderWordCache per key string; ReadFileEntry passes the indexed file path read from the
    ''' index entry as that key, and each cache remembers which word-list indexes a term word
    ''' resolved to, including words that resolved to none.
    ''' </summary>
    Private _wordCache As New List(Of FolderWordCache)
    ''' <summary>
    ''' Position lists cached per key like _wordCache; StartSearch cuts its newest 20% under memory
    ''' pressure and clears it together with the word cache when caching is off.
    ''' </summary>
    Private _positionCache As New List(Of FolderPositionCache)
    ''' <summary>
    ''' Polled by the scan loop in SearchFolders between index entries, so setting it stops the scan
    ''' after the entry being read; StartSearch clears it at the start of each search.
    ''' </summary>
    Public Interrupt As Boolean = False
    ''' <summary>
    ''' When False, StartSearch empties both caches and ReadFileEntry skips all cache lookups and
    ''' stores.
    ''' </summary>
    Public UseCache As Boolean
    Public Folders As New List(Of String)
    Public Terms As New List(Of SearchTerm)
    Public Results As New List(Of ResultFile)
    ''' <summary>
    ''' ShowResult reads this list, not Results; SearchFolders replaces it only when the search
    ''' found something, so an empty search leaves the previous results viewable.
    ''' </summary>
    Public LastResults As New List(Of ResultFile)
    ''' <summary>
    ''' Set from Results.Count after a folder's scan and used to pick the final Status message.
    ''' </summary>
    Public ResultCount As Integer = 0
    ''' <summary>
    ''' Holds the 1-based number last passed to ShowResult.
    ''' </summary>
    Public SelectedResult As Integer = 0
    ''' <summary>
    ''' Written by the worker thread and read elsewhere for progress; no locking is done around it
    ''' in this class.
    ''' </summary>
    Public Property Status As New SearchStatus
    ''' <summary>
    ''' Reads from a MemoryStream holding the whole index file, so the Seek that skips a word list
    ''' costs no disk access; ReadFileEntry and ReadWordList advance it entry by entry in strict
    ''' order.
    ''' </summary>
    Private _indexReader As BinaryReader
    ''' <summary>
    ''' File-backed reader on the positions file, moved to each entry's offset by ReadPositions;
    ''' both readers are replaced for each folder scanned and closed after its loop.
    ''' </summary>
    Private _positionsReader As BinaryReader
#End Region

    Public Property Header As String
        Get
            ' While _header is empty the default text is rebuilt on every read, so it picks up the
            ' current Font and HitCount; for example, after ShowResult sets HitCount to 4 the next
            ' read embeds 4. Assigning any non-empty text replaces this default.
            If _header = "" Then
                Return SearchChars.族斐斑 & SearchChars.斬斐斒 & SearchChars.旋斐斓 & SearchChars.斫斐斔 & SearchChars.斛斐斕 & SearchChars.旭斐斖 &
                    vbCrLf & SearchChars.族斐斗 & SearchChars.旀斐斘 & SearchChars.旣斐料 & SearchChars.旳斐斚 & SearchChars.斖斐斛 &
                    SearchChars.族斐斜 & vbCrLf & SearchChars.斧斐斝 & SearchChars.於斐斞 & SearchChars.旲斐斟 & SearchChars.新斐斠 &
                    SearchChars.斛斐斡 & SearchChars.斧斐斢 & SearchChars.旎斐斣 & SearchChars.旎斐斤 & SearchChars.无斐斥 & SearchChars.族斐斦 &
                    SearchChars.斧斐斧 & SearchChars.旌斐斨 & SearchChars.旓斐斩 & SearchChars.旨斐斪 & SearchChars.斟斐斫 & SearchChars.斘斐斬 &
                    vbCrLf & SearchChars.旞斐断 & SearchChars.斚斐斮 & SearchChars.料斐斯 & SearchChars.旕斐新 & SearchChars.旧斐斱 &
                    SearchChars.斷斐斲 & SearchChars.无斐斳 & SearchChars.斖斐斴 & SearchChars.旅斐斵 & SearchChars.斬斐斶 & SearchChars.旟斐斷 &
                    SearchChars.斻斐斸 & SearchChars.旕斐方 & SearchChars.断斐斺 & SearchChars.旁斐斻 & SearchChars.斯斐於 & SearchChars.斮斐施 &
                    SearchChars.旬斐斾 & SearchChars.旇斐斿 & SearchChars.旍斐旀 & SearchChars.斫斐旁 & SearchChars.旕斐旂 & SearchChars.斸斐旃 &
                    SearchChars.旟斐旄 & SearchChars.旘斐旅 & SearchChars.旌斐旆 & SearchChars.斝斐旇 & SearchChars.斿斐旈 & SearchChars.斶斐旉 &
                    SearchChars.旜斐旊 & SearchChars.旁斐旋 & SearchChars.斞斐旌 & SearchChars.斱斐旍 & SearchChars.斨斐旎 & SearchChars.断斐族 &
                    SearchChars.斥斐旐 & SearchChars.旭斐旑 & SearchChars.斫斐旒 & SearchChars.旯斐旓 & SearchChars.斨斐旔 & SearchChars.斕斐旕 &
                    SearchChars.旊斐旖 & SearchChars.斱斐旗 & SearchChars.旀斐旘 & SearchChars.旀斐旙 & SearchChars.斖斐旚 & SearchChars.旟斐旛 &
                    SearchChars.旐斐旜 & SearchChars.旔斐旝 & SearchChars.旓斐旞 & SearchChars.旆斐旟 & SearchChars.旨斐无 & SearchChars.旗斐旡 &
                    SearchChars.旇斐既 & SearchChars.斦斐旣 & SearchChars.斛斐旤 & SearchChars.於斐日 & SearchChars.斺斐旦 & SearchChars.旙斐旧 &
                    SearchChars.斿斐旨 & SearchChars.旱斐早 & SearchChars.斨斐旪 & SearchChars.斬斐旫 & SearchChars.斛斐旬 & SearchChars.方斐旭 &
                    SearchChars.斕斐旮 & SearchChars.旚斐旯 & SearchChars.斨斐旰 & SearchChars.旙斐旱 & SearchChars.斣斐旲 & SearchChars.斦斐旳 &
                    SearchChars.斱斐旴 & SearchChars.斗斐旵 & SearchChars.旍斐时 & SearchChars.旫斐旷 & SearchChars.旔斐旸 & SearchChars.斚斐旹 &
                    SearchChars.旉斐旺 & SearchChars.斛斐旻 & SearchChars.斞斐旼 & SearchChars.无斐旽 & SearchChars.旀斐旾 & SearchChars.旌斐旿 &
                    SearchChars.斢斐昀 & SearchChars.斳斐昁 & SearchChars.斚斐昂 & SearchChars.斧斐昃 & SearchChars.斛斐昄 & SearchChars.斴斐昅 &
                    SearchChars.旧斐昆 & SearchChars.旖斐昇 & SearchChars.旍斐昈 & SearchChars.斴斐昉 & SearchChars.旌斐昊 & SearchChars.旓斐昋 &
                    SearchChars.旄斐昌 & SearchChars.斺斐昍 & SearchChars.斯斐明 & SearchChars.料斐昏 & SearchChars.旡斐昐 & SearchChars.斡斐昑 &
                    SearchChars.於斐昒 & SearchChars.旜斐易 & SearchChars.旧斐昔 & SearchChars.旴斐昕 & SearchChars.斡斐昖 & SearchChars.斢斐昗 &
                    SearchChars.斔斐昘 & SearchChars.斿斐昙 & SearchChars.斚斐昚 & SearchChars.旍斐昛 & SearchChars.斲斐昜 & SearchChars.斖斐昝 &
                    SearchChars.斝斐昞 & SearchChars.斸斐星 & SearchChars.旄斐映 & SearchChars.斗斐昡 & SearchChars.旎斐昢 & SearchChars.旋斐昣 &
                    SearchChars.新斐昤 & SearchChars.旫斐春 & SearchChars.旙斐昦 & SearchChars.旕斐昧 & SearchChars.旯斐昨 & SearchChars.於斐昩 &
                    SearchChars.斜斐昪 & SearchChars.既斐昫 & SearchChars.旪斐昬 & SearchChars.旝斐昭 & SearchChars.无斐昮 & SearchChars.旴斐是 &
                    SearchChars.旯斐昰 & SearchChars.斠斐昱 & SearchChars.斮斐昲 & SearchChars.旘斐昳 & SearchChars.斷斐昴 & SearchChars.斩斐昵 &
                    SearchChars.斒斐昶 & SearchChars.无斐昷 & SearchChars.旌斐昸 & SearchChars.旁斐昹 & SearchChars.旭斐昺 & SearchChars.施斐昻 &
                    SearchChars.旞斐昼 & SearchChars.日斐昽 & SearchChars.方斐显 & SearchChars.旋斐昿 & SearchChars.旯斐晀 & SearchChars.无斐晁 &
                    SearchChars.斷斐時 & SearchChars.於斐晃 & SearchChars.斫斐晄 & SearchChars.斿斐晅 & SearchChars.旞斐晆 & SearchChars.斴斐晇 &
                    SearchChars.旂斐晈 & SearchChars.斜斐晉 & SearchChars.斘斐晊 & SearchChars.早斐晋 & SearchChars.旞斐晌 & SearchChars.旦斐晍 &
                    SearchChars.斮斐晎 & SearchChars.斝斐晏 & SearchChars.旔斐晐 & SearchChars.旌斐晑 & SearchChars.斔斐晒 & SearchChars.斪斐晓 &
                    SearchChars.方斐晔 & SearchChars.斦斐晕 & SearchChars.旰斐晖 & SearchChars.斻斐晗 & SearchChars.斷斐晘 & SearchChars.斖斐晙 &
                    SearchChars.斳斐晚 & SearchChars.旟斐晛 & SearchChars.旲斐晜 & SearchChars.旌斐晝 & SearchChars.斘斐晞 & SearchChars.既斐晟 &
                    SearchChars.旂斐晠 & SearchChars.斻斐晡 & SearchChars.旔斐晢 & SearchChars.旰斐晣 & SearchChars.旂斐晤 & SearchChars.施斐晥 &
                    SearchChars.无斐晦 & SearchChars.斴斐晧 & SearchChars.断斐晨 & SearchChars.斯斐晩 & SearchChars.旞斐晪 & SearchChars.斓斐晫 &
                    SearchChars.旕斐晬 & SearchChars.斛斐晭 & SearchChars.旋斐普 & SearchChars.斝斐景 & SearchChars.斔斐晰 & SearchChars.斸斐晱 &
                    SearchChars.旰斐晲 & SearchChars.旆斐晳 & SearchChars.旀斐晴 & SearchChars.新斐晵 & SearchChars.旜斐晶 & SearchChars.旙斐晷 &
                    SearchChars.施斐晸 & SearchChars.料斐晹 & SearchChars.旐斐智 & SearchChars.旝斐晻 & SearchChars.旀斐晼 & SearchChars.旖斐晽 &
                    SearchChars.旭斐晾 & SearchChars.旜斐晿 & SearchChars.斣斐暀 & SearchChars.旨斐暁 & SearchChars.旟斐暂 & SearchChars.断斐暃 &
                    SearchChars.旆斐暄 & SearchChars.斫斐暅 & SearchChars.旉斐暆 & SearchChars.斴斐暇 & SearchChars.斵斐暈 & SearchChars.旫斐暉 &
                    SearchChars.旀斐暊 & SearchChars.斸斐暋 & SearchChars.斡斐暌 & SearchChars.旬斐暍 & SearchChars.斾斐暎 & SearchChars.旒斐暏 &
                    SearchChars.斗斐暐 & SearchChars.斿斐暑 & SearchChars.斱斐暒 & SearchChars.旗斐暓 & SearchChars.斜斐暔 & SearchChars.旰斐暕 &
                    SearchChars.斤斐暖 & SearchChars.斲斐暗 & SearchChars.无斐暘 & SearchChars.旁斐暙 & SearchChars.斗斐暚 & SearchChars.旉斐暛 &
                    SearchChars.既斐暜 & SearchChars.旉斐暝 & SearchChars.旛斐暞 & SearchChars.斕斐暟 & SearchChars.斖斐暠 & SearchChars.斔斐暡 &
                    SearchChars.旳斐暢 & SearchChars.旋斐暣 & SearchChars.旫斐暤 & SearchChars.斱斐暥 & SearchChars.旨斐暦 & SearchChars.旴斐暧 &
                    SearchChars.旜斐暨 & SearchChars.旣斐暩 & SearchChars.斿斐暪 & SearchChars.斠斐暫 & SearchChars.旚斐暬 & SearchChars.旖斐暭 &
                    SearchChars.旔斐暮 & SearchChars.斶斐暯 & SearchChars.旟斐暰 & SearchChars.旗斐暱 & SearchChars.於斐暲 & SearchChars.旭斐暳 &
                    SearchChars.旦斐暴 & SearchChars.旆斐暵 & SearchChars.斗斐暶 & SearchChars.旬斐暷 & SearchChars.旀斐暸 & SearchChars.斡斐暹 &
                    SearchChars.旮斐暺 & SearchChars.斱斐暻 & SearchChars.旃斐暼 & SearchChars.旌斐暽 & SearchChars.新斐暾 & SearchChars.斴斐暿 &
                    SearchChars.斝斐曀 & SearchChars.旣斐曁 & SearchChars.旉斐曂 & SearchChars.斒斐曃 & SearchChars.斟斐曄 & SearchChars.斓斐曅 &
                    SearchChars.旂斐曆 & SearchChars.旮斐曇 & SearchChars.旀斐曈 & SearchChars.旲斐曉 & SearchChars.斒斐曊 & SearchChars.斾斐曋 &
                    SearchChars.旮斐曌 & SearchChars.旤斐曍 & vbCrLf & SearchChars.斓斐曎 & SearchChars.旮斐曏 & SearchChars.斧斐曐 &
                    SearchChars.斓斐曑 & SearchChars.旈斐曒 & SearchChars.斴斐曓 & SearchChars.斧斐曔 & vbCrLf & SearchChars.斿斐曕 &
                    SearchChars.斟斐曖 & SearchChars.斞斐曗 & SearchChars.旃斐曘 & SearchChars.斒斐曙 & SearchChars.旃斐曚 & SearchChars.斤斐曛 &
                    SearchChars.料斐曜 & SearchChars.斥斐曝 & SearchChars.方斐曞 & SearchChars.斱斐曟 & SearchChars.施斐曠 & SearchChars.斠斐曡 &
                    SearchChars.无斐曢 & SearchChars.旙斐曣 & SearchChars.旟斐曤 & SearchChars.旞斐曥 & SearchChars.斦斐曦 & SearchChars.旤斐曧 &
                    SearchChars.旊斐曨 & SearchChars.斫斐曩 & SearchChars.斻斐曪 & SearchChars.施斐曫 & SearchChars.断斐曬 & SearchChars.旜斐曭 &
                    SearchChars.斯斐曮 & SearchChars.旴斐曯 & SearchChars.斺斐曰 & SearchChars.斱斐曱 & SearchChars.旱斐曲 & SearchChars.斟斐曳 &
                    SearchChars.旝斐更 & SearchChars.斟斐曵 & SearchChars.斥斐曶 & SearchChars.旐斐曷 & SearchChars.旮斐書 & SearchChars.旰斐曹 &
                    SearchChars.斘斐曺 & SearchChars.斳斐曻 & SearchChars.斚斐曼 & SearchChars.无斐曽 & SearchChars.旡斐曾 & SearchChars.旐斐替 &
                    SearchChars.斓斐最 & SearchChars.旬斐朁 & SearchChars.旱斐朂 & SearchChars.旨斐會 & SearchChars.斴斐朄 & SearchChars.旳斐朅 &
                    SearchChars.既斐朆 & SearchChars.斴斐朇 & SearchChars.斘斐月 & SearchChars.旋斐有 & SearchChars.旱斐朊 & SearchChars.斮斐朋 &
                    SearchChars.斲斐朌 & SearchChars.旧斐服 & SearchChars.斬斐朎 & SearchChars.斥斐朏 & SearchChars.方斐朐 & SearchChars.旄斐朑 &
                    SearchChars.旱斐朒 & SearchChars.施斐朓 & SearchChars.斑斐朔 & SearchChars.旳斐朕 & SearchChars.斔斐朖 & SearchChars.料斐朗 &
                    SearchChars.旞斐朘 & SearchChars.早斐朙 & SearchChars.旫斐朚 & SearchChars.旮斐望 & SearchChars.斖斐朜 & SearchChars.旞斐朝 &
                    SearchChars.斮斐朞 & SearchChars.旬斐期 & SearchChars.旬斐朠 & SearchChars.斒斐朡 & SearchChars.斴斐朢 & SearchChars.族斐朣 &
                    SearchChars.斸斐朤 & SearchChars.斖斐朥 & SearchChars.斘斐朦 & SearchChars.斟斐朧 & SearchChars.斒斐木 & SearchChars.旦斐朩 &
                    SearchChars.旭斐未 & SearchChars.斠斐末 & SearchChars.旌斐本 & SearchChars.旉斐札 & SearchChars.旙斐朮 & SearchChars.斧斐术 &
                    SearchChars.斥斐朰 & SearchChars.旃斐朱 & SearchChars.既斐朲 & SearchChars.斻斐朳 & SearchChars.斿斐朴 & SearchChars.斸斐朵 &
                    SearchChars.斺斐朶 & SearchChars.斝斐朷 & SearchChars.斗斐朸 & SearchChars.旙斐朹 & SearchChars.斮斐机 & SearchChars.斛斐朻 &
                    SearchChars.旃斐朼 & SearchChars.旇斐朽 & SearchChars.旒斐朾 & SearchChars.旤斐朿 & SearchChars.斞斐杀 & SearchChars.斵斐杁 &
                    SearchChars.斩斐杂 & SearchChars.斝斐权 & SearchChars.斺斐杄 & SearchChars.方斐杅 & SearchChars.旞斐杆 & SearchChars.旧斐杇 &
                    SearchChars.斺斐杈 & SearchChars.旲斐杉 & SearchChars.旊斐杊 & SearchChars.斢斐杋 & SearchChars.旍斐杌 & SearchChars.斪斐杍 &
                    SearchChars.於斐李 & SearchChars.旘斐杏 & SearchChars.旦斐材 & Font.Name & SearchChars.斥斐村 & vbCrLf &
                    SearchChars.旡斐杒 & SearchChars.斨斐杓 & SearchChars.旕斐杔 & SearchChars.旞斐杕 & SearchChars.斝斐杖 & SearchChars.於斐杗 &
                    SearchChars.旤斐杘 & SearchChars.斴斐杙 & SearchChars.旅斐杚 & SearchChars.斒斐杛 & SearchChars.旱斐杜 & SearchChars.旃斐杝 &
                    SearchChars.旓斐杞 & Font.Size & SearchChars.斖斐束 & SearchChars.旙斐杠 & SearchChars.旨斐条 & SearchChars.旫斐杢 &
                    SearchChars.旆斐杣 & SearchChars.旱斐杤 & SearchChars.斻斐来 & vbCrLf & SearchChars.旖斐杦 & SearchChars.斡斐杧 &
                    SearchChars.新斐杨 & SearchChars.旦斐杩 & SearchChars.斤斐杪 & SearchChars.旅斐杫 & SearchChars.旫斐杬 & SearchChars.斴斐杭 &
                    SearchChars.斤斐杮 & SearchChars.斱斐杯 & SearchChars.斷斐杰 & SearchChars.旃斐東 & SearchChars.斦斐杲 & SearchChars.斓斐杳 &
                    SearchChars.斥斐杴 & SearchChars.旆斐杵 & SearchChars.旰斐杶 & SearchChars.旑斐杷 & SearchChars.斝斐杸 & SearchChars.旗斐杹 &
                    SearchChars.旧斐杺 & SearchChars.旤斐杻 & SearchChars.旳斐杼 & SearchChars.料斐杽 & SearchChars.斛斐松 & SearchChars.斨斐板 &
                    SearchChars.旗斐枀 & SearchChars.斾斐极 & SearchChars.旐斐枂 & SearchChars.斑斐枃 & SearchChars.旊斐构 & SearchChars.旅斐枅 &
                    SearchChars.旎斑斑 & SearchChars.旗斑斒 & SearchChars.旛斑斓 & SearchChars.斸斑斔 & SearchChars.斘斑斕 & SearchChars.斴斑斖 &
                    SearchChars.斒斑斗 & SearchChars.斪斑斘 & SearchChars.旝斑料 & SearchChars.旙斑斚 & SearchChars.旣斑斛 & SearchChars.斱斑斜 &
                    SearchChars.斲斑斝 & SearchChars.旱斑斞 & SearchChars.旆斑斟 & SearchChars.斘斑斠 & SearchChars.旔斑斡 & SearchChars.於斑斢 &
                    SearchChars.旰斑斣 & SearchChars.旓斑斤 & SearchChars.旍斑斥 & SearchChars.旘斑斦 & SearchChars.斘斑斧 & SearchChars.旓斑斨 &
                    SearchChars.旝斑斩 & SearchChars.斑斑斪 & SearchChars.斜斑斫 & SearchChars.旴斑斬 & SearchChars.旗斑断 & SearchChars.旖斑斮 &
                    SearchChars.旞斑斯 & SearchChars.斜斑新 & SearchChars.斱斑斱 & SearchChars.斟斑斲 & SearchChars.旚斑斳 & SearchChars.旃斑斴 &
                    SearchChars.旂斑斵 & vbCrLf & SearchChars.既斑斶 & SearchChars.旀斑斷 & SearchChars.斶斑斸 & SearchChars.旰斑方 &
                    SearchChars.旇斑斺 & SearchChars.斥斑斻 & SearchChars.旉斑於 & SearchChars.斻斑施 & SearchChars.斥斑斾 & SearchChars.斧斑斿 &
                    SearchChars.既斑旀 & SearchChars.斗斑旁 & SearchChars.於斑旂 & SearchChars.斴斑旃 & SearchChars.斠斑旄 & SearchChars.斓斑旅 &
                    SearchChars.无斑旆 & SearchChars.旞斑旇 & SearchChars.旔斑旈 & HitCount & SearchChars.斻斑旉 & SearchChars.斖斑旊 &
                    SearchChars.旳斑旋 & SearchChars.斺斑旌 & SearchChars.方斑旍 & SearchChars.旝斑旎 & SearchChars.料斑族 & SearchChars.旌斑旐 &
                    SearchChars.旍斑旑 & SearchChars.斞斑旒 & SearchChars.新斑旓 & SearchChars.斚斑旔 & SearchChars.旚斑旕 & SearchChars.斗斑旖 &
                    SearchChars.旡斑旗 & SearchChars.斜斑旘 & SearchChars.旅斑旙 & SearchChars.旀斑旚 & SearchChars.旉斑旛
            End If
            Return _header
        End Get
        Set(ByVal value As String)
            _header = value
        End Set
    End Property

    Public Property HitCount As Integer
        Get
            ' _hitCount only ever receives an Integer through the setter, so the conversion is
            ' just an unboxing, or 0 for Nothing.
            Return CInt(_hitCount)
        End Get
        Set(ByVal value As Integer)
            _hitCount = value
        End Set
    End Property

    ''' <summary>
    ''' Clears the previous run's results and status, adjusts the caches, then hands the actual scan
    ''' to SearchFolders on a new thread and returns without waiting for it.
    ''' </summary>
    Public Sub StartSearch()
        Interrupt = False
        Results.Clear()
        Dim totalMemory, freeMemory As Long
        Dim lastIndex, firstIndex, i As Integer
        With Status
            .IsRunning = True
            ' FoundCount and the running flag are reset before the worker exists, so a poller
            ' never sees the previous run's count as this run's progress.
            .FoundCount = 0
            .Message = SearchChars.旍斑暥 & SearchChars.旂斑暦 & SearchChars.斺斑暧 & SearchChars.旆斑暨 & SearchChars.旁斑暩 & SearchChars.旧斑暪 &
                SearchChars.旃斑暫 & SearchChars.旱斑暬
            .FolderCount = Folders.Count
            ' A worker still alive from an earlier search is waited out by pumping
            ' Application.DoEvents, so the UI keeps responding while the new search cannot overlap
            ' the old one's use of the shared readers and caches.
            If .SearchThread IsNot Nothing AndAlso .SearchThread.IsAlive Then
                Do While .SearchThread.IsAlive
                    Application.DoEvents()
                Loop
            End If
            ' Trims the position cache when free memory is under 20% of total; with 10 cached
            ' entries firstIndex is Int(8.0) = 8, so indexes 9 and 8 go, and with 1 entry Int(0.8)
            ' = 0 removes it. New caches are appended at the end, so the newest ones are dropped,
            ' and counting down keeps indexes valid as RemoveAt shifts items.
            totalMemory = CLng(My.Computer.Info.TotalPhysicalMemory)
            freeMemory = CLng(My.Computer.Info.AvailablePhysicalMemory)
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
            ' The thread is created only after the caches have been trimmed or cleared, since
            ' SearchFolders reads and extends them.
            .SearchThread = New Thread(AddressOf SearchFolders)
            .SearchThread.Priority = ThreadPriority.Highest
            .SearchThread.Start()
        End With
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and fills Results, ResultCount, LastResults and Status;
    ''' Module1.SearchWatch is reset at its start.
    ''' </summary>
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
            ' A folder without the index file is reported by a message naming its last path
            ' segment, and the loop moves on to the next folder.
            If Not File.Exists(folder & Module1.SunFileName) Then
                MsgBox(SearchChars.斶斑暭 & SearchChars.旯斑暮 & SearchChars.斦斑暯 & SearchChars.斢斑暰 & SearchChars.旳斑暱 & SearchChars.旖斑暲 &
                    SearchChars.旈斑暳 & SearchChars.旗斑暴 & SearchChars.旳斑暵 & SearchChars.斛斑暶 & SearchChars.断斑暷 & SearchChars.旣斑暸 &
                    SearchChars.旮斑暹 & SearchChars.旎斑暺 & SearchChars.旱斑暻 & SearchChars.施斑暼 & SearchChars.斶斑暽 & SearchChars.族斑暾 &
                    SearchChars.斢斑暿 & SearchChars.斴斑曀 & SearchChars.斫斑曁 & SearchChars.斴斑曂 & SearchChars.斗斑曃 & SearchChars.旓斑曄 &
                    SearchChars.旊斑曅 & SearchChars.旬斑曆 & SearchChars.斝斑曇 & SearchChars.旄斑曈 & SearchChars.斧斑曉 & SearchChars.旑斑曊 &
                    SearchChars.斡斑曋 & SearchChars.斑斑曌 & SearchChars.斤斑曍 & SearchChars.旓斑曎 & SearchChars.旍斑曏 & SearchChars.於斑曐 &
                    vbCrLf & Path.GetFileName(folder), MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            Else
                ' The whole index file is read into a byte array and closed before scanning, so
                ' the index is not held open; CInt on the length means a file past
                ' Integer.MaxValue bytes throws OverflowException.
                dataStream = New FileStream(folder & Module1.SunFileName, FileMode.Open)
                dataReader = New BinaryReader(dataStream, Module1.FileEncoding)
                ReDim data(CInt(dataReader.BaseStream.Length - 1))
                dataReader.Read(data, 0, CInt(dataReader.BaseStream.Length))
                dataReader.Close()
                dataStream.Close()
                memory = New MemoryStream(data)
                _indexReader = New BinaryReader(memory, Module1.FileEncoding)
                ' The positions file stays open for the whole scan because ReadPositions seeks
                ' into it once per matching entry.
                _positionsReader = New BinaryReader(File.Open(folder & Module1.Sum2FileName, FileMode.Open), Module1.FileEncoding)
                counter = 0
                length = _indexReader.BaseStream.Length
                ' Ends when the in-memory index is exhausted or Interrupt is set.
                Do While _indexReader.BaseStream.Position < length And Not Interrupt
                    counter += 1
                    If counter = 10 Then Exit Do
                    ' Progress is the share of index bytes consumed; at position 5,000 of 20,000
                    ' bytes PercentDone is 25.
                    Status.PercentDone = CInt(_indexReader.BaseStream.Position / _indexReader.BaseStream.Length * 100)
                    Status.FolderName = Path.GetFileName(folder)
                    ' A fresh ResultFile per entry is required because the object itself, not a
                    ' copy, is stored in Results when it has hits.
                    entry = New ResultFile
                    With entry
                        ' ReadFileEntry fills FilePath and Positions through ByRef and must
                        ' consume exactly one entry, since the next iteration reads the following
                        ' entry from the current stream position.
                        ReadFileEntry(.FilePath, .Positions)
                        ' Entries whose combined positions are empty are dropped, so Results only
                        ' holds files with at least one hit.
                        If .Positions.Count > 0 Then
                            If Results.Count = 11 Then Exit Do
                            Results.Add(entry)
                            Status.FoundCount = Results.Count
                        End If
                    End With
                Loop
                _positionsReader.Close()
                _indexReader.Close()
                Try
                    memory.Close()
                Catch ex As Exception
                End Try
                ' ResultCount is taken after the readers are closed, from this folder's Results.
                ResultCount = Results.Count
                If Results.Count > 0 Then
                    LastResults.Clear()
                    LastResults.AddRange(Results)
                End If
                If Not Interrupt Then Exit For
                Exit For
            End If
        Next
        Status.IsRunning = False
        ' IIf evaluates both message strings and picks by whether any result was recorded.
        Status.Message = IIf(ResultCount > 0,
            SearchChars.旫斑曑 & SearchChars.旚斑曒 & SearchChars.旳斑曓 & SearchChars.旚斑曔 & SearchChars.旫斑曕 & SearchChars.新斑曖 &
            SearchChars.旜斑曗 & SearchChars.斠斑曘 & SearchChars.旘斑曙 & SearchChars.旪斑曚 & SearchChars.斨斑曛 & SearchChars.斫斑曜 &
            SearchChars.旳斑曝 & SearchChars.旋斑曞 & SearchChars.旯斑曟 & SearchChars.斚斑曠 & SearchChars.早斑曡 & SearchChars.旬斑曢 &
            SearchChars.斖斑曣,
            SearchChars.旑斑曤 & SearchChars.旝斑曥 & SearchChars.旰斑曦 & SearchChars.斨斑曧 & SearchChars.旉斑曨 & SearchChars.旴斑曩 &
            SearchChars.旌斑曪 & SearchChars.旈斑曫 & SearchChars.料斑曬 & SearchChars.斡斑曭)
    End Sub

    ''' <summary>
    ''' Reads one entry at the current _indexReader position: the file path, an Int64 offset just
    ''' past this entry's word list, a string not used here, an Int64 offset into the positions
    ''' file, then the word list. positions receives the sorted distinct combined hits, or is
    ''' cleared when some term matches no word.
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
        ' Terms objects are reused for every entry and every search, so per-word indexes and
        ' per-term positions from the previous entry must be cleared first.
        For Each term As SearchTerm In Terms
            term.Positions.Clear()
            For Each word As SearchTerm.TermWord In term.Words
                word.Indexes.Clear()
                word.FromCache = False
            Next
        Next
        ' readWords becomes False only when LoadCachedWords found every word of every term; the
        ' word list is then skipped with a Seek and wordList.Words stays unset, which holds
        ' because every word then takes the FromCache branch and never reads it.
        readWords = True
        If UseCache Then
            LoadCachedWords(filePath, readWords)
        End If
        If readWords Then
            ReadWordList(wordList)
        Else
            _indexReader.BaseStream.Seek(skipOffset, SeekOrigin.Begin)
        End If
        pattern = ""
        For Each term As SearchTerm In Terms
            found = False
            For Each word As SearchTerm.TermWord In term.Words
                ' Cached words contribute their stored indexes; a cached word with no indexes,
                ' stored after an earlier miss, leaves found unchanged and is not looked up again.
                If word.FromCache Then
                    If word.Indexes.Count > 0 Then
                        found = True
                        wordIndexes.AddRange(word.Indexes)
                    End If
                Else
                    pattern = word.Text
                    ' InStr gives the 1-based position of SearchChars.斠斑曮 in the word and picks
                    ' the lookup: 0 is an exact binary search, 1 scans the whole list with
                    ' MatchesWildcard, and a larger value scans too but first compares the leading
                    ' character, e.g. a marker at position 4 skips any word not sharing the
                    ' pattern's first character.
                    starPosition = InStr(pattern, SearchChars.斠斑曮)
                    Select Case starPosition
                        Case 0
                            ' FindWord is a binary search, so it relies on the stored word list
                            ' being sorted in the order its < comparison uses.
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
                    ' The lookup is cached even when it found nothing, so the same file's next
                    ' read with UseCache set skips the scan for this word.
                    If UseCache Then
                        StoreWord(word, filePath)
                    End If
                End If
            Next
            ' Words inside a term are alternatives, but every term must match: one term with no
            ' word found ends the entry with no positions and no reads from the positions file.
            If Not found Then
                positions.Clear()
                Return
            End If
        Next
        ' Sorted and deduplicated because two words can resolve to the same index; [5, 2, 5, 9]
        ' becomes [2, 5, 9], and ReadPositions and FindIndex both need that ascending distinct
        ' order.
        wordIndexes.Sort()
        For r = wordIndexes.Count - 1 To 1 Step -1
            If wordIndexes(r) = wordIndexes(r - 1) Then
                wordIndexes.RemoveAt(r)
            End If
        Next
        ' Sized to the largest index so positionArrays(index) is valid for every needed word;
        ' slots of words not needed stay at their default value.
        ReDim positionArrays(wordIndexes.Last())
        ' LoadCachedPositions removes each index it satisfies, so ReadPositions then reads only
        ' the rest and StorePositions caches exactly those newly read lists, without duplicating
        ' cached ones.
        If UseCache Then
            LoadCachedPositions(filePath, wordIndexes, positionArrays)
        End If
        ' Guards ReadPositions, which calls wordIndexes.Last() and would throw once the cache has
        ' satisfied every index.
        If wordIndexes.Count > 0 Then
            ReadPositions(_positionsReader, wordList.PositionsOffset, positionArrays, wordIndexes)
        End If
        If UseCache Then
            StorePositions(positionArrays, filePath, wordIndexes)
        End If
        ' Each term's positions are the concatenation, over all indexes of all its words, of the
        ' main list plus PositionsB, PositionsA and PositionsC when that word's flag asks for
        ' them; ordering and duplicates are dealt with in CombineTerms.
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
    ''' The stored Int32 is the last index, not a count: a stored 2 gives Words(0 To 2) and reads
    ''' three strings, and a stored -1 gives an empty array and reads none.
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
    ''' Reads position lists for the words in wordIndexes from the table at offset; a leading
    ''' Boolean picks 32-bit records (Int32 length then values) or 16-bit ones (UInt16 values).
    ''' Records are stored in word-index order, so unwanted ones are skipped by byte count; only the
    ''' Positions member of each wanted slot is filled.
    ''' </summary>
    Public Sub ReadPositions(ByRef reader As BinaryReader, ByRef offset As Long, ByRef positions() As IndexBuilder.WordPositions, ByRef wordIndexes As List(Of Integer))
        Dim listIndex As Integer = 0
        reader.BaseStream.Seek(offset, SeekOrigin.Begin)
        Dim count, i, length, j, shortCount, k, shortLength, m As Integer
        With reader
            If .ReadBoolean() Then
                count = .ReadInt32()
                ' The stored count is replaced by the largest wanted index so reading stops after
                ' the last needed record; this needs wordIndexes ascending, distinct and
                ' non-empty, because listIndex advances only on a match and is only used while i
                ' is at most that index.
                count = wordIndexes.Last()
                For i = 0 To count
                    length = .ReadInt32()
                    If i = wordIndexes(listIndex) Then
                        listIndex += 1
                        ' In the wide form the stored length is the last index, so length 3 means
                        ' four Int32 values at Positions(0 To 3).
                        ReDim positions(i).Positions(length)
                        For j = 0 To length
                            positions(i).Positions(j) = .ReadInt32()
                        Next
                    Else
                        ' An unwanted wide record is skipped by its size: length 3 means 4 values
                        ' of 4 bytes, so 16 bytes.
                        .ReadBytes(4 * (length + 1))
                    End If
                Next
            Else
                ' The narrow header count is read only to move past it, then replaced by the
                ' largest wanted index as in the wide form.
                shortCount = .ReadUInt16() - 1
                shortCount = wordIndexes.Last()
                For k = 0 To shortCount
                    ' Narrow lengths are stored as counts, hence the minus 1: a stored 4 gives
                    ' shortLength 3, four UInt16 values and an 8-byte skip; a stored 0 gives an
                    ' empty array and skips nothing.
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
    ''' Each entry of Module1.Separators gets SearchChars.旊斑服 inserted before it, and the text is then split on
    ''' SearchChars.旌斑朎. If reading fails, the message is shown and whatever text is in builder is still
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
            MsgBox(SearchChars.早斑曯 & SearchChars.斪斑曰 & SearchChars.於斑曱 & SearchChars.斨斑曲 & SearchChars.斮斑曳 & SearchChars.斸斑更 &
                SearchChars.斣斑曵 & SearchChars.旘斑曶 & SearchChars.旨斑曷 & SearchChars.旞斑書 & SearchChars.旬斑曹 & SearchChars.斢斑曺 &
                SearchChars.旝斑曻 & SearchChars.旊斑曼 & SearchChars.斷斑曽 & SearchChars.方斑曾 & SearchChars.斶斑替 & SearchChars.斚斑最 &
                SearchChars.斑斑朁 & SearchChars.斫斑朂 & SearchChars.旮斑會 & SearchChars.斦斑朄 & SearchChars.施斑朅 & SearchChars.旝斑朆 &
                SearchChars.斪斑朇 & SearchChars.斚斑月 & SearchChars.旊斑有 & SearchChars.斵斑朊 & SearchChars.旙斑朋 & SearchChars.斚斑朌 &
                vbCrLf & filePath & vbCrLf & ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
        End Try
        For Each marker As String In Module1.Separators
            builder.Replace(marker, SearchChars.旊斑服 & marker)
        Next
        separators = New String() {SearchChars.旌斑朎}
        ' StringSplitOptions.None keeps empty pieces, so two adjacent split markers still produce
        ' a piece and the numbering of later pieces is not shifted.
        Return builder.ToString().Split(separators, StringSplitOptions.None)
    End Function

    ''' <summary>
    ''' resultNumber is 1-based into LastResults; 0 or a value past the count throws
    ''' ArgumentOutOfRangeException. The viewer file Module1.HitsPath is overwritten on every call.
    ''' </summary>
    Public Sub ShowResult(ByVal resultNumber As Integer)
        ' With the default ContextWidth of 222 this is 111.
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
        Status.Message = SearchChars.旍斑朏 & SearchChars.斔斑朐 & SearchChars.斱斑朑 & SearchChars.日斑朒 & SearchChars.旃斑朓 & SearchChars.旌斑朔 &
            SearchChars.料斑朕 & SearchChars.旀斑朖 & SearchChars.斣斑朗 & SearchChars.斘斑朘 & SearchChars.新斑朙 & SearchChars.斜斑朚 &
            SearchChars.旊斑望 & SearchChars.斫斑朜 & SearchChars.旨斑朝 & SearchChars.斩斑朞 & SearchChars.斑斑期 & SearchChars.旜斑朠 &
            SearchChars.斷斑朡
        builder = New StringBuilder()
        isRichText = False
        With LastResults(resultNumber - 1)
            ' For a file that no longer exists, the viewer file gets a message with the path
            ' instead of excerpts, and the method returns before HitCount or the header are
            ' touched.
            If Not File.Exists(.FilePath) Then
                File.WriteAllText(Module1.HitsPath, SearchChars.斗斑朢 & SearchChars.旚斑朣 & SearchChars.斬斑朤 & SearchChars.旪斑朥 & SearchChars.旃斑朦 & SearchChars.旚斑朧 &
                    SearchChars.旃斑木 & SearchChars.旚斑朩 & SearchChars.族斑未 & SearchChars.旖斑末 & SearchChars.旰斑本 & SearchChars.旖斑札 &
                    SearchChars.斝斑朮 & SearchChars.斬斑术 & SearchChars.斢斑朰 & SearchChars.斷斑朱 & SearchChars.斨斑朲 & SearchChars.旑斑朳 &
                    SearchChars.斩斑朴 & SearchChars.旫斑朵 & SearchChars.旛斑朶 & SearchChars.斧斑朷 & SearchChars.斾斑朸 & SearchChars.旕斑朹 &
                    SearchChars.斴斑机 & SearchChars.旘斑朻 & SearchChars.斫斑朼 & SearchChars.旗斑朽 & SearchChars.斫斑朾 & SearchChars.斵斑朿 &
                    SearchChars.旀斑杀 & SearchChars.既斑杁 & SearchChars.旰斑杂 & SearchChars.旁斑权 & SearchChars.旚斑杄 & SearchChars.斸斑杅 &
                    .FilePath, Encoding.UTF8)
                Return
            End If
            lines = LoadText(.FilePath)
            ' The extension is lowercased so the comparison with the two SearchChars strings
            ' ignores the case of the file name.
            extension = Path.GetExtension(.FilePath).ToLower()
            Select Case extension
                Case SearchChars.斲斑杆 & SearchChars.斥斑杇 & SearchChars.斧斑杈 & SearchChars.斬斑杉 & SearchChars.斓斑杊,
                    SearchChars.旃斑杋 & SearchChars.旉斑杌 & SearchChars.旣斑杍 & SearchChars.旬斑李 & SearchChars.斾斑杏
                    isRichText = True
            End Select
        End With
        ' Consecutive positions join one group while each gap is at most ContextWidth; with 222
        ' and positions [10, 100, 500], 100 joins 10 (gap 90) and 500 starts a new group (gap
        ' 400), giving [10, 100] and [500]. Advancing j inside the inner loop makes the For skip
        ' positions already grouped.
        groups = New List(Of List(Of Long))
        lastPosition = LastResults(resultNumber - 1).Positions.Count - 1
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
        ' Set before Header is read below, so a default header shows this result's hit count.
        HitCount = LastResults(resultNumber - 1).Positions.Count
        If isRichText Then
            For Each lineGroup In groups
                builder.Append(SearchChars.料斑材 & SearchChars.斷斑村 & SearchChars.斖斑杒 & SearchChars.旜斑杓 & SearchChars.斩斑杔 & SearchChars.旬斑杕 &
                    SearchChars.旕斑杖 & SearchChars.旃斑杗 & SearchChars.斳斑杘 & SearchChars.旣斑杙 & SearchChars.旊斑杚 & SearchChars.斤斑杛 &
                    SearchChars.斾斑杜 & SearchChars.斣斑杝 & SearchChars.旍斑杞 & SearchChars.旳斑束 & SearchChars.旔斑杠 & SearchChars.斘斑条 &
                    SearchChars.旍斑杢 & SearchChars.斦斑杣 & SearchChars.旃斑杤 & SearchChars.斨斑来 & SearchChars.斺斑杦 & SearchChars.斣斑杧 &
                    SearchChars.族斑杨 & SearchChars.旰斑杩 & SearchChars.斦斑杪 & SearchChars.斡斑杫 & SearchChars.旣斑杬 & SearchChars.斧斑杭 &
                    SearchChars.斛斑杮 & SearchChars.旑斑杯 & SearchChars.斡斑杰 & SearchChars.斛斑東 & SearchChars.旰斑杲 & SearchChars.旧斑杳 &
                    SearchChars.旃斑杴 & SearchChars.方斑杵 & SearchChars.於斑杶 & SearchChars.旊斑杷 & SearchChars.斞斑杸 & SearchChars.旃斑杹 &
                    SearchChars.方斑杺 & SearchChars.斖斑杻 & SearchChars.旝斑杼 & SearchChars.旌斑杽 & SearchChars.於斑松 & SearchChars.斷斑板 &
                    SearchChars.旛斑枀 & SearchChars.旰斑极 & SearchChars.旔斑枂 & SearchChars.旰斑枃 & SearchChars.旁斑构 & SearchChars.旖斑枅 &
                    SearchChars.旪斒斑 & SearchChars.斧斒斒 & SearchChars.斟斒斓 & SearchChars.旊斒斔 & SearchChars.旦斒斕 & SearchChars.旚斒斖 &
                    SearchChars.旒斒斗 & SearchChars.斤斒斘 & SearchChars.旧斒料 & SearchChars.斸斒斚 & SearchChars.旤斒斛 & SearchChars.斲斒斜 &
                    SearchChars.旌斒斝 & SearchChars.旴斒斞 & Font.Size & SearchChars.旭斒斟 & SearchChars.旑斒斠 & SearchChars.斢斒斡 &
                    SearchChars.旰斒斢 & SearchChars.斧斒斣 & SearchChars.旄斒斤 & SearchChars.旅斒斥 & SearchChars.斱斒斦 & SearchChars.料斒斧 &
                    SearchChars.斤斒斨 & SearchChars.旫斒斩 & SearchChars.斜斒斪)
                builder.Append(GetLines(lines, lineGroup(0) - half, lineGroup(0), True) & SearchChars.斛斒斫)
                For lineIndex = 1 To lineGroup.Count - 1
                    builder.Append(GetLines(lines, lineGroup(lineIndex - 1) + 1, lineGroup(lineIndex), True) & SearchChars.斧斒斬)
                Next
                builder.Append(GetLines(lines, lineGroup(lineGroup.Count - 1) + 1, lineGroup(lineGroup.Count - 1) + half, False) & SearchChars.旡斒断)
                builder.Append(SearchChars.旛斒斮 & SearchChars.旊斒斯 & SearchChars.斕斒新 & SearchChars.旭斒斱 & SearchChars.旤斒斲 & SearchChars.斢斒斳 &
                    SearchChars.旬斒斴 & SearchChars.旍斒斵 & SearchChars.斧斒斶 & SearchChars.旯斒斷 & SearchChars.斑斒斸 & SearchChars.斳斒方 &
                    SearchChars.斨斒斺 & SearchChars.旂斒斻 & SearchChars.日斒於 & SearchChars.族斒施 & SearchChars.斤斒斾 & SearchChars.斺斒斿 &
                    SearchChars.旮斒旀 & SearchChars.斕斒旁 & SearchChars.斢斒旂 & SearchChars.斔斒旃 & SearchChars.族斒旄)
            Next
            ' The rich-text replacements run once on the whole buffer after all groups are
            ' appended, so they also touch the markup inserted per group.
            builder.Replace(vbCr, SearchChars.旊斒旅 & SearchChars.斕斒旆 & SearchChars.斲斒旇 & SearchChars.断斒旈 & SearchChars.斣斒旉 & SearchChars.旖斒旊 &
                SearchChars.斡斒旋 & SearchChars.旓斒旌)
            ' Replace is a single left-to-right pass, so three tabs become two rather than one:
            ' the first pair collapses and the third tab is left alone.
            builder.Replace(vbTab & vbTab, vbTab)
            builder.Replace(vbTab & SearchChars.旒斒旍 & vbTab, vbTab)
            builder.Replace(vbTab, SearchChars.旍斒旎 & SearchChars.旖斒族 & SearchChars.旋斒旐 & SearchChars.旔斒旑 & SearchChars.旈斒旒 & SearchChars.斜斒旓 &
                SearchChars.旚斒旔 & SearchChars.斝斒旕 & SearchChars.旔斒旖)
            ' Header and Footer are added after the replacements, so their text is not rewritten
            ' by them.
            content = Header & SearchChars.旎斒旗 & SearchChars.旮斒旘 & SearchChars.旖斒旙 & SearchChars.旖斒旚 & SearchChars.旇斒旛 & builder.ToString() & Footer
        Else
            For Each lineGroup In groups
                builder.Append(GroupStart & SearchChars.斺斒旜)
                builder.Append(GetLines(lines, lineGroup(0) - half, lineGroup(0), True) & SearchChars.旘斒旝)
                For lineIndex = 1 To lineGroup.Count - 1
                    builder.Append(GetLines(lines, lineGroup(lineIndex - 1) + 1, lineGroup(lineIndex), True) & SearchChars.旁斒旞)
                Next
                builder.Append(GetLines(lines, lineGroup(lineGroup.Count - 1) + 1, lineGroup(lineGroup.Count - 1) + half, False) & SearchChars.早斒旟)
                builder.Append(GroupEnd)
            Next
            ' Line breaks are replaced after all groups are assembled, including any inside
            ' GroupStart, GroupEnd, MarkStart and MarkEnd, but not in Header or Footer.
            builder.Replace(vbCrLf, SearchChars.旆斒无 & SearchChars.斥斒旡 & SearchChars.旞斒既 & SearchChars.旱斒旣 & SearchChars.旎斒旤 & SearchChars.斦斒日)
            content = Header & builder.ToString() & Footer
        End If
        ' Overwrites the viewer file whole on each call.
        File.WriteAllText(Module1.HitsPath, content, Encoding.UTF8)
    End Sub

    ''' <summary>
    ''' Callers pass computed expressions for fromLine and toLine, so clamping these ByRef
    ''' parameters changes only local copies.
    ''' </summary>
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
        ' Emits lines fromLine to toLine - 1, each followed by SearchChars.斨斒旦; an index past the
        ' array raises an exception that ends the loop. With 50 lines and toLine 80, markLast
        ' False caps toLine at 51 and outputs through lines(49); markLast True caps at 50, outputs
        ' through lines(48) and marks lines(49).
        For lineNumber = fromLine To toLine - 1
            Try
                builder.Append(lines(lineNumber - 1) & SearchChars.斨斒旦)
            Catch ex As Exception
                Exit For
            End Try
        Next
        Try
            ' These replacements cover only the context lines gathered so far; the marked line is
            ' appended afterwards and is not passed through them.
            builder.Replace(SearchChars.方斒旧, SearchChars.斞斒旨 & SearchChars.斺斒早 & SearchChars.旓斒旪 & SearchChars.新斒旫)
            builder.Replace(SearchChars.斗斒旬, SearchChars.旪斒旭 & SearchChars.旊斒旮 & SearchChars.旚斒旯 & SearchChars.旊斒旰)
            If markLast Then
                ' If toLine - 1 falls outside the array, for example toLine 0, the exception is
                ' swallowed and the slice ends with no marked line.
                builder.Append(MarkStart & lines(toLine - 1).Replace(vbTab, "") & MarkEnd)
            End If
        Catch ex As Exception
        End Try
        Return builder.ToString()
    End Function

    ''' <summary>
    ''' Sorts each term's positions, prunes them pairwise against the next term, then writes the
    ''' sorted union of surviving positions into result; a single term needs no pruning and is
    ''' copied as is.
    ''' </summary>
    Private Sub CombineTerms(ByVal termList As List(Of SearchTerm), ByVal result As List(Of Integer))
        Dim i, pass, j As Integer
        Dim term As SearchTerm
        Dim k As Integer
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
        ' Count - 1 passes over adjacent pairs let a removal spread along the chain: with terms A,
        ' B, C, pruning B against C can leave A positions without a partner in B, which the next
        ' pass removes.
        For pass = 1 To termList.Count - 1
            For j = 0 To termList.Count - 2
                ' Distance and Ordered come from the left term of each pair. Ordered pairs keep
                ' the left term first so it must precede; otherwise the longer list is passed
                ' first and pruned against the other, which is then checked against the already
                ' pruned first list.
                If termList(j).Positions.Count > termList(j + 1).Positions.Count OrElse termList(j).Ordered Then
                    IntersectNear(termList(j).Positions, termList(j + 1).Positions, termList(j).Distance, termList(j).Ordered)
                Else
                    IntersectNear(termList(j + 1).Positions, termList(j).Positions, termList(j).Distance, termList(j).Ordered)
                End If
            Next
        Next
        ' Returns as soon as a term ended with no positions; terms before it have already been
        ' added to result.
        For Each term In termList
            If term.Positions.Count = 0 Then
                Return
            End If
            result.AddRange(term.Positions)
        Next
        ' Terms can share positions, so the union is sorted and duplicates removed from the end
        ' backwards: [3, 7] and [4, 7] give [3, 4, 7].
        result.Sort()
        For k = result.Count - 2 To 0 Step -1
            If result(k + 1) = result(k) Then
                result.RemoveAt(k + 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Prunes both lists in place, keeping only positions with a partner in the other list; both
    ''' must be sorted ascending for the binary searches. Ordered with distance 1: first [4, 9] and
    ''' second [5, 12] keep 4 (5 - 4 = 1) and 5, dropping 9 and 12.
    ''' </summary>
    Private Sub IntersectNear(ByVal first As List(Of Integer), ByVal second As List(Of Integer), ByVal distance As Integer, ByVal ordered As Boolean)
        Dim i, j, k, l As Integer
        If Not ordered Then
            ' Iterating from the end keeps indexes of unvisited items valid while RemoveAt shifts
            ' later ones.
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
            ' Ordered mode: a first-list position needs a second-list position 1 to distance after
            ' it, and a second-list position needs a first-list one 1 to distance before it.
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
    ''' Binary search over an ascending list for an element between 1 and distance below value; an
    ''' element equal to value does not count, since difference must be above 0.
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
    ''' Mirror of HasPreceding: looks for an element between 1 and distance above value, again
    ''' excluding equal positions.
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
    ''' Binary search returning True at the first probe whose absolute difference from value is at
    ''' most distance, so here an equal position does count; with distance 1 and value 7, a probe at
    ''' 6, 7 or 8 succeeds.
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
    ''' Copies cached lists for the wanted indexes into their slots and removes those indexes from
    ''' wordIndexes; removal keeps the list sorted, which FindIndex needs for later entries.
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

    ''' <summary>
    ''' Linear scan returning the first cache whose key equals folder, or -1.
    ''' </summary>
    Private Function FindPositionCache(ByRef folder As String, ByRef startIndex As Integer) As Integer
        Dim i As Integer
        For i = 0 To _positionCache.Count - 1
            If _positionCache(i).Folder = folder Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Appends one entry per index still in wordIndexes, which after LoadCachedPositions are only
    ''' those read from disk; CachedPositions is a structure, so each Add stores a copy and reusing
    ''' entry is sound.
    ''' </summary>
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
            cache.Entries.Add(entry)
        Next
    End Sub

    ''' <summary>
    ''' Matches term words to cached words by exact text. With three words of which two are cached,
    ''' readWords stays True and the word list is read for the third; only when every word is cached
    ''' does it become False.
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

    ''' <summary>
    ''' Linear scan returning the first word cache whose key equals folder, or -1.
    ''' </summary>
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
    ''' Adds a word's lookup to the cache for this key unless the same text is already there,
    ''' creating the cache on first use.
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
        ' ToArray stores a snapshot, so clearing word.Indexes at the start of the next
        ' ReadFileEntry does not empty the cached entry.
        entry.Indexes = word.Indexes.ToArray()
        cache.Words.Add(entry)
    End Sub

    ''' <summary>
    ''' Binary search for an exact match, returning its index or -1; words must be sorted in the
    ''' order that VB's = and &lt; string operators use here.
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

    ''' <summary>
    ''' Binary search over an ascending integer list, returning the index of value or -1.
    ''' </summary>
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
    ''' Parts are split on SearchChars.旬斒旲 with empty pieces dropped and must appear in order. Each later
    ''' part is searched from one character after where the previous part began, so parts may
    ''' overlap.
    ''' </summary>
    Private Function MatchesWildcard(ByRef pattern As String, ByRef candidate As String) As Boolean
        Dim parts() As String
        Dim foundAt, start, i As Short
        parts = pattern.Split(New String() {SearchChars.旬斒旲}, StringSplitOptions.RemoveEmptyEntries)
        foundAt = 1
        start = 1
        ' Worked case with parts ab and cd: candidate abxcd finds ab at 1, then cd from 2 at 4,
        ' and ends with cd, so it matches; xabcd fails because ab is found at 2 while the pattern
        ' does not begin with SearchChars.斷斒旳.
        For i = 0 To parts.Length - 1
            foundAt = InStr(start, candidate, parts(i))
            ' The first part must start the candidate unless the pattern begins with SearchChars.斷斒旳.
            If i = 0 AndAlso foundAt > 1 AndAlso pattern(0) <> SearchChars.斷斒旳 Then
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
        ' The last part must end the candidate unless the pattern ends with SearchChars.日斒旴.
        If pattern.Last() <> SearchChars.日斒旴 AndAlso Not candidate.EndsWith(parts.Last()) Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Word lookups for one cache key; Words is searched linearly by LoadCachedWords and StoreWord.
    ''' </summary>
    Public Class FolderWordCache
        Public Folder As String
        Public Words As New List(Of CachedWord)

        ''' <summary>
        ''' Indexes is an array snapshot of the word-list indexes found; an empty array records a
        ''' word that matched nothing.
        ''' </summary>
        Public Structure CachedWord
            Public Found As Boolean
            Public Word As String
            Public Indexes() As Integer
        End Structure
    End Class

    ''' <summary>
    ''' Position lists for one cache key, one entry per word-list index, filled by StorePositions
    ''' and read by LoadCachedPositions.
    ''' </summary>
    Public Class FolderPositionCache
        Public Folder As String
        Public Entries As New List(Of CachedPositions)

        Public Structure CachedPositions
            Public WordIndex As Integer
            Public Positions As IndexBuilder.WordPositions
        End Structure
    End Class

    ''' <summary>
    ''' Progress record shared between StartSearch, the worker thread and whatever reads it;
    ''' SearchThread is also used by StartSearch to wait out an earlier run.
    ''' </summary>
    Public Class SearchStatus
        Public PercentDone As Integer
        Public SearchThread As Thread
        Public FolderName As String
        Public FolderCount As Integer
        Public FoundCount As Integer
        Public IsRunning As Boolean
        Public Message As String
    End Class

    ''' <summary>
    ''' A search term whose Words are alternatives; Distance and Ordered govern how this term's
    ''' positions must relate to the next term's in CombineTerms.
    ''' </summary>
    Public Class SearchTerm
        Public Positions As New List(Of Integer)
        Public Words As New List(Of TermWord)
        ''' <summary>
        ''' Default Distance 1 means partner positions must be adjacent: at most 1 apart, or exactly
        ''' 1 after when Ordered.
        ''' </summary>
        Public Distance As Short = 1
        Public Ordered As Boolean = False

        ''' <summary>
        ''' One word or wildcard pattern of a term; Indexes and FromCache are rebuilt by
        ''' ReadFileEntry for each index entry.
        ''' </summary>
        Public Class TermWord
            Public FromCache As Boolean
            Public Indexes As New List(Of Integer)
            Public Text As String
            ''' <summary>
            ''' IncludeA, IncludeB and IncludeC decide whether PositionsA, PositionsB and PositionsC
            ''' of each matched word join the term's positions.
            ''' </summary>
            Public IncludeA As Boolean = False
            Public IncludeB As Boolean = False
            Public IncludeC As Boolean = False
        End Class
    End Class

    ''' <summary>
    ''' One matching indexed file; Positions are the sorted distinct combined hits, which ShowResult
    ''' uses as 1-based numbers of text pieces.
    ''' </summary>
    Public Class ResultFile
        Public FilePath As String
        Public Positions As New List(Of Integer)
    End Class
End Class
