' Catalogues a game mod folder: bf2Mod lists the subdirectories of its Levels folder and builds
' one Map for each. Each Map reads its Info\<name>.desc XML into a DataSet and records
' game-play-mode strings, a bitwise OR of player sizes, and distinct mode/size pairs as MapFlavor
' entries. curgpm and cursize hold a selected flavor, which starts as the last row read. Arrays
' start as Nothing and grow one slot at a time with ReDim Preserve. Read failures show a message
' box and leave placeholder entries in place of real data.
Imports System.IO
Public Class MapFlavor
    Public size As Integer, gpm As String
    Sub New(ByVal gp As String, ByVal sz As Integer)
        gpm = gp
        size = sz
    End Sub
    Public Function SameFlavor(ByVal mf As MapFlavor) As Boolean
        Return (gpm = mf.gpm AndAlso size = mf.size)
    End Function
    ''' <summary>
    ''' Short overload used by AddFlavor and HasFlavor; the Short is widened to Integer before it is
    ''' compared with size.
    ''' </summary>
    Public Function SameFlavor(ByVal gp As String, ByVal sz As Short) As Boolean
        Return (gpm = gp AndAlso size = sz)
    End Function
End Class
Public Class Map
    Public name As String, sizes As Short, gpms As String() = Nothing, curgpm As String, cursize As Integer
    Public flavors As MapFlavor() = Nothing
    ''' <summary>
    ''' Returns without change when the string is already present. From Nothing, i stays 0, so the
    ''' first ReDim creates a one-element array.
    ''' </summary>
    Public Sub AddGpmNoRepeat(ByVal gpmStr As String)
        If Not gpms Is Nothing AndAlso Array.IndexOf(gpms, gpmStr) > -1 Then Exit Sub
        Dim i As Integer = 0
        If Not gpms Is Nothing Then i = gpms.Length
        ReDim Preserve gpms(i)
        gpms(i) = gpmStr
    End Sub
    ''' <summary>
    ''' Sizes accumulate as bits, so separate counts combine: adding 16 and then 32 gives 48.
    ''' </summary>
    Public Sub AddSize(ByVal nSize As Short)
        sizes = sizes Or nSize
    End Sub
    ''' <summary>
    ''' A mode/size pair that SameFlavor already matches is ignored, so flavors holds each pair
    ''' once.
    ''' </summary>
    Public Sub AddFlavor(ByVal gpm As String, ByVal size As Short)
        Dim mf As MapFlavor, i As Integer = 0
        If Not flavors Is Nothing Then
            For Each mf In flavors
                If mf.SameFlavor(gpm, size) Then Exit Sub
            Next
            i = flavors.Length
        End If
        ReDim Preserve flavors(i)
        flavors(i) = New MapFlavor(gpm, size)
    End Sub
    Public Function HasFlavor(ByVal g As String, ByVal s As Integer) As Boolean
        If flavors Is Nothing Then Return False
        Dim mf As MapFlavor
        For Each mf In flavors
            If mf.SameFlavor(g, s) Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Returns 0 when no flavor has mode g. With flavors (gpm_cq,16), (gpm_cq,32) and
    ''' (gpm_coop,16), asking for gpm_cq gives 16 Or 32 = 48.
    ''' </summary>
    Public Function GetSizesForGPM(ByVal g As String) As Integer
        Dim r As Integer = 0, mf As MapFlavor
        If flavors Is Nothing Then Return 0
        For Each mf In flavors
            If mf.gpm = g Then r = r Or mf.size
        Next
        Return r
    End Function
    ''' <summary>
    ''' Reads table index 4 of the desc file. Each row supplies "players", and its parent row
    ''' reached through the "mode_maptype" relation supplies "type". Any exception keeps the rows
    ''' already added and appends an "Error" flavor of size 0.
    ''' </summary>
    Sub New(ByVal di As DirectoryInfo, ByVal modd As bf2Mod)
        name = di.Name
        Try
            Dim ds As New DataSet, r As DataRow, prr As DataRow, gp As String, s As Integer
            ds.ReadXml(di.FullName + "\Info\" + di.Name + ".desc")
            For Each r In ds.Tables(4).Rows
                prr = r.GetParentRow("mode_maptype")
                gp = prr("type")
                AddGpmNoRepeat(gp)
                s = r("players")
                AddSize(s)
                AddFlavor(gp, s)
                ' Overwritten on every row, so the current selection ends as the last pair in the
                ' file.
                curgpm = gp
                cursize = s
            Next
        Catch ex As Exception
            MsgBox("Error reading descriptionfile for map " + name + " in mod " + modd.ToString)
            AddGpmNoRepeat("Error")
            AddSize(0)
            AddFlavor("Error", 0)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a placeholder map with a single "Read error" flavor of size 0.
    ''' </summary>
    Sub New(ByVal mapName As String)
        name = mapName
        AddGpmNoRepeat("Read error")
        AddSize(0)
        AddFlavor("Read error", 0)
    End Sub
    Public Overrides Function ToString() As String
        Return name
    End Function
    Function GetGPM()
        Return curgpm
    End Function
    Function GetSize()
        Return cursize
    End Function
    Function SetGPM(ByVal gpm As String)
        curgpm = gpm
    End Function
    Function SetSize(ByVal newsize As Integer)
        cursize = newsize
    End Function
End Class
Public Class bf2Mod
    Public modPath As String, maplist As String = "mods/bf2/Settings/maplist.con"
    Public configfile As String = "mods\bf2\Settings\ServerSettings.con"
    Public name As String, maps As Map(), gamePlayModes As String() = Nothing
    Public Sub New(ByVal di As DirectoryInfo)
        name = di.Name
        modPath = di.FullName
        FindMaps()
    End Sub
    Public Overrides Function ToString() As String
        Return name
    End Function
    Private Sub FindGPMs()
        Try
            ' Only names with a .py extension whose part before the first underscore is "gpm" are
            ' kept. For example, "GPM_CQ.py" becomes "gpm_cq".
            Dim subfolder As String = modPath + "\python\game\gamemodes", di As New DirectoryInfo(subfolder)
            Dim fi As FileInfo, fis As FileInfo(), i As Integer, s As String
            fis = di.GetFiles()
            For Each fi In fis
                If fi.Extension.ToLower = ".py" Then
                    Try
                        s = Split(fi.Name.ToLower, ".py")(0)
                        If Split(s, "_")(0) = "gpm" Then
                            i = 0
                            If Not gamePlayModes Is Nothing Then
                                i = gamePlayModes.Length
                            End If
                            ReDim Preserve gamePlayModes(i)
                            gamePlayModes(i) = s
                        End If
                    Catch ex As Exception
                    End Try
                End If
            Next
        Catch ex As Exception
            ' If the folder cannot be listed, the list is replaced by one "Failed" entry.
            gamePlayModes = New String(0) {}
            gamePlayModes(0) = "Failed"
            MsgBox("Cannot find gpm's for mod " + name)
        End Try
    End Sub
    Public Sub FindMaps()
        Dim dis As DirectoryInfo(), i As Integer
        Dim mp As Map
        Try
            ' Cleared first so that a repeated call rebuilds the list rather than appending to the
            ' old one.
            maps = Nothing
            Dim subfolder As String = modPath + "\Levels", di As New DirectoryInfo(subfolder)
            dis = di.GetDirectories()
            For Each di In dis
                mp = New Map(di, Me)
                i = 0
                If Not maps Is Nothing Then
                    i = maps.Length
                End If
                ReDim Preserve maps(i)
                maps(i) = mp
            Next
        Catch ex As Exception
            MsgBox("Cannot load maps for mod " + name)
            ' Shrinks any partly filled array to one slot, which the "Error" map then replaces.
            ReDim Preserve maps(0)
            Dim errMap As New Map("Error")
            maps(0) = errMap
        End Try
    End Sub
End Class
