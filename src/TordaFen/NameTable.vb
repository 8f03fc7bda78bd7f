' Maps channel numbers to slot numbers in stName and stCheck, so each device category reads and
' writes its names and display flags through its own slot lists. Each derived table builds
' inclusive slot ranges with ToSerialList, deals the name slots alternately into upper and lower
' lists, and appends its flag slots. Every table is a per-type singleton: GetInstance creates it
' once under a lock, the constructor registers it and then fills the lists, and later calls return
' the registered object. NameTableCmd repeats this pattern separately, with zero-based indexes and
' two name planes.
Namespace TordaFen
Public MustInherit Class NameTable
    ''' <summary>
    ''' Slot numbers into stName in channel order, so position ch - 1 belongs to channel ch; derived
    ''' classes replace these lists in TableSettingName.
    ''' </summary>
    Protected UpNameTable As List(Of Integer) = New List(Of Integer)
    Protected DownNameTable As List(Of Integer) = New List(Of Integer)
    ''' <summary>
    ''' Slot numbers into stCheck for each channel's display flag, appended to rather than replaced.
    ''' </summary>
    Protected DisplayFlagTable As List(Of Integer) = New List(Of Integer)

    Protected MustOverride Sub TableSettingName()
    Protected MustOverride Sub TableSettingDisplay()

    Private Shared SyncLockObject As Object = New Object

    ''' <summary>
    ''' Shared by all derived classes and keyed by runtime type, so each table type has at most one
    ''' registered object.
    ''' </summary>
    Protected Shared InstanceDictionary As Dictionary(Of Type, NameTable) = New Dictionary(Of Type, NameTable)

    ''' <summary>
    ''' If the type is already registered, the exception is thrown before TableSetting, caught and
    ''' written to the console, leaving the new object with empty lists. Because this runs in the
    ''' base constructor, the derived overrides run before the derived constructor body.
    ''' </summary>
    Protected Sub New()
        Try
            If InstanceDictionary.ContainsKey(Me.GetType()) Then
                Throw New CreatedSingltonInstance("CreatedSinglton!!:", New System.Diagnostics.StackTrace(1, False))
            Else
                InstanceDictionary.Add(Me.GetType(), Me)
            End If
            TableSetting()
        Catch ex As CreatedSingltonInstance
            Console.Write(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The constructor already adds the object to the dictionary, so this assignment stores the
    ''' same object again; the lock keeps two threads from both constructing one type.
    ''' </summary>
    Public Shared Function GetInstance(Of T As NameTable)() As T
        SyncLock SyncLockObject
            If Not InstanceDictionary.ContainsKey(GetType(T)) Then
                InstanceDictionary(GetType(T)) = CType(Activator.CreateInstance(GetType(T), True), T)
            End If
            Return DirectCast(InstanceDictionary(GetType(T)), T)
        End SyncLock
    End Function

    ''' <summary>
    ''' Getters and setters turn the channel into a list position with GetIndex and use the slot
    ''' found there; a channel below 1 or past the list's length raises ArgumentOutOfRangeException
    ''' from the List indexer.
    ''' </summary>
    Public Sub SetNameUp(ByVal name As String, ByVal ch As Integer)
        stName(UpNameTable(GetIndex(ch))) = name
    End Sub
    Public Sub SetNameDown(ByVal name As String, ByVal ch As Integer)
        stName(DownNameTable(GetIndex(ch))) = name
    End Sub
    Public Sub SetNameDisplayFlag(ByVal flag As Boolean, ByVal ch As Integer)
        stCheck(DisplayFlagTable(GetIndex(ch))) = flag
    End Sub

    Public Function GetNameUp(ByVal ch As Integer) As String
        Return stName(UpNameTable(GetIndex(ch)))
    End Function


    Public Function GetNameDown(ByVal ch As Integer) As String
        Return stName(DownNameTable(GetIndex(ch)))
    End Function

    Public Function GetNameDisplayFlag(ByVal ch As Integer) As Boolean
        Return stCheck(DisplayFlagTable(GetIndex(ch)))
    End Function

    ''' <summary>
    ''' Both lists must be filled before any Get or Set call.
    ''' </summary>
    Protected Sub TableSetting()
        TableSettingName()
        TableSettingDisplay()
    End Sub


    ''' <summary>
    ''' Returns start through last inclusive, since the count is last - start + 1: ToSerialList(245,
    ''' 252) gives eight values; last = start - 1 gives an empty list.
    ''' </summary>
    Protected Function ToSerialList(ByVal start As Integer, ByVal last As Integer) As List(Of Integer)
        Const zero_start As Integer = 1
        Dim serial_count As Integer = last - (start - zero_start)
        Return Enumerable.Range(start, serial_count).ToList()
    End Function

    Protected Function GetIndex(ByVal ch As Integer) As Integer
        Return ch - 1
    End Function


End Class


Public Class NameTableAudioOutput
    Inherits NameTable

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Sub TableSettingName()
        Dim original_name_list As List(Of Integer) = New List(Of Integer)
        original_name_list.AddRange(ToSerialList(245, 252)) '8
        original_name_list.AddRange(ToSerialList(477, 533)) '57

        ' Even positions become upper names and odd positions lower names, so channel 1 uses slots
        ' 245 and 246 and channel 5 starts the second range with 477 and 478; the 65 slots give 33
        ' upper entries but 32 lower.
        UpNameTable = original_name_list.Where(Function(name, index) index Mod 2 = 0).ToList()
        DownNameTable = original_name_list.Where(Function(name, index) index Mod 2 <> 0).ToList()
    End Sub

    Protected Overrides Sub TableSettingDisplay()
        ' Channel 1 uses flag 32, and channel 5 the first flag of the second range, 168.
        DisplayFlagTable.AddRange(ToSerialList(32, 35))
        DisplayFlagTable.AddRange(ToSerialList(168, 197))
    End Sub
End Class

''' <summary>
''' Callers pass a zero-based index directly, with no GetIndex, and names are kept in two planes,
''' each split into upper and lower lists.
''' </summary>
Public Class NameTableCmd
    Protected UpNameTablePlaneA As List(Of Integer) = New List(Of Integer)
    Protected UpNameTablePlaneB As List(Of Integer) = New List(Of Integer)
    Protected DownNameTablePlaneA As List(Of Integer) = New List(Of Integer)
    Protected DownNameTablePlaneB As List(Of Integer) = New List(Of Integer)
    Protected DisplayFlagTable As List(Of Integer) = New List(Of Integer)

    Private Shared SyncLockObject As Object = New Object

    Protected Shared InstanceDictionary As Dictionary(Of Type, NameTableCmd) = New Dictionary(Of Type, NameTableCmd)

    Protected Sub New()
        Try
            If InstanceDictionary.ContainsKey(Me.GetType()) Then
                Throw New CreatedSingltonInstance("CreatedSinglton!!:", New System.Diagnostics.StackTrace(1, False))
            Else
                InstanceDictionary.Add(Me.GetType(), Me)
            End If
            TableSetting()
        Catch ex As CreatedSingltonInstance
            Console.Write(ex.Message)
        End Try
    End Sub

    Public Shared Function GetInstance(Of T As NameTableCmd)() As T
        SyncLock SyncLockObject
            If Not InstanceDictionary.ContainsKey(GetType(T)) Then
                InstanceDictionary(GetType(T)) = CType(Activator.CreateInstance(GetType(T), True), T)
            End If
            Return DirectCast(InstanceDictionary(GetType(T)), T)
        End SyncLock
    End Function

    Private Sub TableSetting()
        TableSettingName()
        TableSettingDisplay()
    End Sub

    Private Sub TableSettingName()
        Dim original_name_list As New List(Of Integer)
        Dim subpart_name_list As New List(Of Integer)
        original_name_list.AddRange(ToSerialList(21, 38)) '18
        original_name_list.AddRange(ToSerialList(534, 535))
        original_name_list.AddRange(ToSerialList(562, 563))
        subpart_name_list.AddRange(ToSerialList(67, 84)) '18
        subpart_name_list.AddRange(ToSerialList(536, 537))
        subpart_name_list.AddRange(ToSerialList(564, 565))

        ' Each plane has 22 slots, giving 11 upper and 11 lower entries: index 0 of plane A uses
        ' slots 21 and 22, and index 9 moves on to 534 and 535.
        UpNameTablePlaneA = original_name_list.Where(Function(name, index) index Mod 2 = 0).ToList()
        DownNameTablePlaneA = original_name_list.Where(Function(name, index) index Mod 2 <> 0).ToList()
        UpNameTablePlaneB = subpart_name_list.Where(Function(name, index) index Mod 2 = 0).ToList()
        DownNameTablePlaneB = subpart_name_list.Where(Function(name, index) index Mod 2 <> 0).ToList()
    End Sub

    Private Sub TableSettingDisplay()
        DisplayFlagTable.AddRange(ToSerialList(19, 27))
        DisplayFlagTable.Add(224)
    End Sub

    Protected Function ToSerialList(ByVal start As Integer, ByVal last As Integer) As List(Of Integer)
        Const zero_start As Integer = 1
        Dim serial_count As Integer = last - (start - zero_start)
        Return Enumerable.Range(start, serial_count).ToList()
    End Function

    ''' <summary>
    ''' An index outside a list raises ArgumentOutOfRangeException from the List indexer.
    ''' </summary>
    Public Sub SetNameUpPlaneA(ByVal name As String, ByVal index As Integer)
        stName(UpNameTablePlaneA(index)) = name
    End Sub
    Public Sub SetNameDownPlaneA(ByVal name As String, ByVal index As Integer)
        stName(DownNameTablePlaneA(index)) = name
    End Sub
    Public Sub SetNameUpPlaneB(ByVal name As String, ByVal index As Integer)
        stName(UpNameTablePlaneB(index)) = name
    End Sub
    Public Sub SetNameDownPlaneB(ByVal name As String, ByVal index As Integer)
        stName(DownNameTablePlaneB(index)) = name
    End Sub

    Public Sub SetNameDisplayFlag(ByVal flag As Boolean, ByVal index As Integer)
        stCheck(DisplayFlagTable(index)) = flag
    End Sub

    Public Function GetNameUpPlaneA(ByVal index As Integer) As String
        Return stName(UpNameTablePlaneA(index))
    End Function
    Public Function GetNameDownPlaneA(ByVal index As Integer) As String
        Return stName(DownNameTablePlaneA(index))
    End Function

    Public Function GetNameUpPlaneB(ByVal index As Integer) As String
        Return stName(UpNameTablePlaneB(index))
    End Function
    Public Function GetNameDownPlaneB(ByVal index As Integer) As String
        Return stName(DownNameTablePlaneB(index))
    End Function
    Public Function GetNameDisplayFlag(ByVal index As Integer) As Boolean
        Return stCheck(DisplayFlagTable(index))
    End Function

End Class

Public Class NameTableCrossPoint
    Inherits NameTable

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Sub TableSettingName()
        Dim original_name_list As New List(Of Integer)
        original_name_list.AddRange(ToSerialList(39, 56)) '18
        original_name_list.AddRange(ToSerialList(373, 419)) '47
        ' Channel 9 takes slots 55 and 56, and channel 10 starts the second range at 373 and 374.
        UpNameTable = original_name_list.Where(Function(name, index) index Mod 2 = 0).ToList()
        DownNameTable = original_name_list.Where(Function(name, index) index Mod 2 <> 0).ToList()
    End Sub

    Protected Overrides Sub TableSettingDisplay()
        ' Channels 1 to 9 use flags 10 to 18, and channel 10 onward uses flags from 113 up.
        DisplayFlagTable.AddRange(ToSerialList(10, 18))
        DisplayFlagTable.AddRange(ToSerialList(113, 137))
    End Sub

End Class

Public Class NameTableDisplayPower
    Inherits NameTable

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Sub TableSettingName()
        Dim original_name_list As New List(Of Integer)
        original_name_list.AddRange(ToSerialList(269, 278)) '10
        original_name_list.AddRange(ToSerialList(554, 561)) '8

        ' The 18 slots serve 9 channels: channel 5 takes 277 and 278, and channel 6 starts at 554
        ' and 555.
        UpNameTable = original_name_list.Where(Function(name, index) index Mod 2 = 0).ToList()
        DownNameTable = original_name_list.Where(Function(name, index) index Mod 2 <> 0).ToList()
    End Sub

    Protected Overrides Sub TableSettingDisplay()
        ' Flags 83 to 87 serve channels 1 to 5, and 226 to 229 serve channels 6 to 9.
        DisplayFlagTable.AddRange(ToSerialList(83, 87))
        DisplayFlagTable.AddRange(ToSerialList(226, 229))
    End Sub
End Class


Public Class NameTableInput
    Inherits NameTable

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Sub TableSettingName()
        Dim original_name_list As New List(Of Integer)
        Try
            original_name_list.AddRange(ToSerialList(19, 20)) '2
            original_name_list.AddRange(ToSerialList(1, 18)) '18
            original_name_list.AddRange(ToSerialList(279, 323)) '45
            ' The 19 to 20 pair comes first, so channel 1 uses slots 19 and 20, channel 2 uses 1
            ' and 2, and channel 11 starts the third range at 279 and 280.
            UpNameTable = original_name_list.Where(Function(name, index) index Mod 2 = 0).ToList()
            DownNameTable = original_name_list.Where(Function(name, index) index Mod 2 <> 0).ToList()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Protected Overrides Sub TableSettingDisplay()
        ' Flag 9 likewise comes first, so channel 1 uses flag 9, channels 2 to 10 use 0 to 8, and
        ' channel 11 onward uses flags from 88 up.
        DisplayFlagTable.Add(9)
        DisplayFlagTable.AddRange(ToSerialList(0, 8))
        DisplayFlagTable.AddRange(ToSerialList(88, 112))
    End Sub

End Class

Public Class NameTablePreset
    Inherits NameTable

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Sub TableSettingName()
        Dim original_name_list As New List(Of Integer)
        original_name_list.AddRange(ToSerialList(253, 268)) '16
        original_name_list.AddRange(ToSerialList(324, 372)) '49

        ' Channel 8 takes slots 267 and 268, and channel 9 starts the second range at 324 and 325.
        UpNameTable = original_name_list.Where(Function(name, index) index Mod 2 = 0).ToList()
        DownNameTable = original_name_list.Where(Function(name, index) index Mod 2 <> 0).ToList()
    End Sub

    Protected Overrides Sub TableSettingDisplay()
        ' Channels 1 to 8 use flags 36 to 43, and channel 9 onward uses flags from 198 up.
        DisplayFlagTable.AddRange(ToSerialList(36, 43))
        DisplayFlagTable.AddRange(ToSerialList(198, 223))
    End Sub

End Class

Public Class NameTableVideoOutput
    Inherits NameTable

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Sub TableSettingName()
        Dim original_name_list As New List(Of Integer)
        original_name_list.AddRange(ToSerialList(237, 244)) '8
        original_name_list.AddRange(ToSerialList(420, 476)) '57
        ' Channel 4 takes slots 243 and 244, and channel 5 starts at 420 and 421.
        UpNameTable = original_name_list.Where(Function(name, index) index Mod 2 = 0).ToList()
        DownNameTable = original_name_list.Where(Function(name, index) index Mod 2 <> 0).ToList()
    End Sub

    Protected Overrides Sub TableSettingDisplay()
        ' Channels 1 to 4 use flags 28 to 31, and channel 5 onward uses flags from 138 up.
        DisplayFlagTable.AddRange(ToSerialList(28, 31))
        DisplayFlagTable.AddRange(ToSerialList(138, 167))
    End Sub
End Class

End Namespace
