Option Strict On

Partial Public Class MainWindow
  Inherits System.Windows.Forms.Form

#Region "日本語変換クラス"
  Private Class PocketMonsterBinaryConverter
    Private Const cTable As String = "　あいうえおかきくけこさしすせそたちつてとなにぬねのはひふへほまみむめもやゆよらりるれろわをんぁぃぅぇぉゃゅょがぎぐげござじずぜぞだぢづでどばびぶべぼぱぴぷぺぽっア" + _
                                "イウエオカキクケコサシスセソタチツテトナニヌネノハヒフヘホマミムメモヤユヨラリルレロワヲンァィゥェォャュョガギグゲゴザジズゼゾダヂヅデドバビブベボパピプペポッ0123" + _
                                "456789!?。ー・…『』「」♂♀円．×／ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz＞：ÄÜÖäüö↑↓←@^★▼" + vbCr + "終"

    ''' <summary>
    ''' Each byte is used directly as an index into cTable. With trim on, 0xFF ends the text and is
    ''' not shown. A byte with no character at its position throws.
    ''' </summary>
    Public Function GetString(ByVal bytes() As Byte, Optional ByVal trim As Boolean = True) As String
      Dim result As String = String.Empty
      For Each b As Byte In bytes
        If trim AndAlso b = &HFF Then Exit For
        result &= cTable(b)
      Next
      ' The game's line break becomes a Windows line break for the text box. "@" and "^" get a
      ' break after them for display only, and GetBytes strips these again.
      result = result.Replace(vbCr, vbCrLf)
      result = result.Replace("@", "@" & vbCrLf)
      result = result.Replace("^", "^" & vbCrLf)
      Return result
    End Function

    Public Function GetBytes(ByVal source As String, ByVal length As Integer) As Byte()
      Dim result As New System.Collections.Generic.List(Of Byte)
      ' Order matters here. CrLf must become Cr before a lone Lf does, or each CrLf would turn
      ' into two breaks. Only after that can the break after "@" and "^" be matched and removed.
      source = source.Replace(vbCrLf, vbCr)
      source = source.Replace(vbLf, vbCr)
      ' A Cr directly after "@" or "^" is always dropped, so such a pair cannot be written.
      source = source.Replace("@" & vbCr, "@")
      source = source.Replace("^" & vbCr, "^")
      For Each c As Char In source
        ' IndexOf returns the first match, so a character listed twice in cTable always encodes to
        ' the lower code.
        Dim i As Integer = cTable.IndexOf(c)
        If i >= 0 Then
          result.Add(CByte(i))
        Else
          ' Any character outside cTable aborts the whole conversion, and no partly converted
          ' result is returned.
          Throw New System.ApplicationException("「" & c & "」は変換できません")
        End If
      Next
      ' This pads with 0xFF up to length but never cuts. An empty string gives length bytes of
      ' 0xFF, and a longer text returns more than length bytes.
      While result.Count < length
        result.Add(&HFFS)
      End While
      Return result.ToArray()
    End Function
  End Class
#End Region

#Region "スキルビュー"
  Partial Public Class SkillSet

    Public Property ProcFlag8() As Boolean
      Get
        ' Reads and writes only bit 0x80 of ProcessFlag and leaves the other flags as they are.
        Return (Me.ProcessFlag And skillInfo.ProcessFlags.unknown8) = skillInfo.ProcessFlags.unknown8
      End Get
      Set(ByVal value As Boolean)
        If value = True Then
          Me.ProcessFlag = Me.ProcessFlag Or skillInfo.ProcessFlags.unknown8
        Else
          Me.ProcessFlag = Me.ProcessFlag And Not skillInfo.ProcessFlags.unknown8
        End If
      End Set
    End Property

    Public Property Unknown10() As Byte
      Get
        Return source.skillInfoList(Me.Code).Unkown10
      End Get
      Set(ByVal value As Byte)
        source.skillInfoList(Me.Code).Unkown10 = value
      End Set
    End Property

    Public Property DependType() As skillInfo.Depend
      Get
        Return source.skillInfoList(Me.Code).DependType
      End Get
      Set(ByVal value As skillInfo.Depend)
        source.skillInfoList(Me.Code).DependType = value
      End Set
    End Property

    Public Property Unknown12() As Byte
      Get
        Return source.skillInfoList(Me.Code).Unkown12
      End Get
      Set(ByVal value As Byte)
        source.skillInfoList(Me.Code).Unkown12 = value
      End Set
    End Property

    Public Property Text() As String
      Get
        Return source.skillTextList(Me.Code)
      End Get
      Set(ByVal value As String)
        source.skillTextList(Me.Code) = value
      End Set
    End Property

    Public Property EffectOffset() As String
      Get
        ' The offset is shown as eight hex digits, so 0x1234 becomes "00001234". The setter
        ' accepts hex digits without a "0x" prefix. Other text throws FormatException, and more
        ' than eight significant digits throw OverflowException.
        Return source.skillEffectOffsetList(Me.Code).ToString("X8")
      End Get
      Set(ByVal value As String)
        source.skillEffectOffsetList(Me.Code) = UInt32.Parse(value, System.Globalization.NumberStyles.HexNumber)
      End Set
    End Property

    Public Property TextPattern() As Byte
      Get
        If source.skillTextPatternList.ContainsKey(Me.Code) Then
          Return source.skillTextPatternList(Me.Code)
        Else
          Return 4
        End If
      End Get
      Set(ByVal value As Byte)
        ' The map only holds codes other than 0 with a pattern of 0 to 3. Any other value removes
        ' the entry, and the getter reports a missing entry as 4.
        If value < 4 AndAlso Me.Code <> 0 Then
          source.skillTextPatternList(Me.Code) = value
        Else
          If source.skillTextPatternList.ContainsKey(Me.Code) Then
            source.skillTextPatternList.Remove(Me.Code)
          End If
        End If
      End Set
    End Property
  End Class
#End Region

#Region "レベルアップ習得技串"
  Public Class LvSkillMapping
    Dim index As Integer
    Dim source As MainWindow

    Public Sub New(ByVal index As Integer, ByVal source As MainWindow)
      Me.index = index
      Me.source = source
    End Sub

    Public ReadOnly Property Code() As UInt16
      Get
        ' Indices above 65535 throw OverflowException.
        Return CType(index, UInt16)
      End Get
    End Property

    Public Property Offset() As String
      Get
        ' Same hex format and parsing rules as EffectOffset.
        Return source.lvSkillMappingOffsetList(index).ToString("X8")
      End Get
      Set(ByVal value As String)
        source.lvSkillMappingOffsetList(index) = UInt32.Parse(value, System.Globalization.NumberStyles.HexNumber)
      End Set
    End Property

    Public ReadOnly Property Skill() As Collections.Generic.List(Of LvSkillSet)
      Get
        Return source.lvSkillMappingList(index)
      End Get
    End Property

  End Class
#End Region

#Region "トレーナー"
  Public Class TrainerView
    Dim index As Integer
    Dim source As MainWindow

    Public Sub New(ByVal index As Integer, ByVal source As MainWindow)
      Me.index = index
      Me.source = source
    End Sub

    Public ReadOnly Property Code() As Integer
      Get
        Return Me.index
      End Get
    End Property

    Public ReadOnly Property Name() As String
      Get
        Return source.trainerDataList(Me.Code).Name
      End Get
    End Property

    Public ReadOnly Property SkillList() As Collections.Generic.List(Of TrainersDollSet)
      Get
        ' Returns Nothing for a trainer with no party entry, so callers must check before
        ' iterating.
        If source.trainersDollList.ContainsKey(Me.Code) = True Then
          Return source.trainersDollList(index)
        Else
          Return Nothing
        End If
      End Get
    End Property

  End Class

#End Region

#Region "卵専用技串"
  Public Class EggSkillData
    Private _data As UInt16
    Private skillList As New System.Collections.Generic.List(Of SkillData)

    Public Sub New()
      ' Egg move entries carry their code offset by 20000, so a new entry has code 0.
      _data = dollNoHeader
    End Sub

    Public Sub New(ByVal data As UInt16)
      Me.New()
      _data = data
    End Sub

    Public ReadOnly Property Data() As UShort
      Get
        Return _data
      End Get
    End Property


    Public Property Code() As UShort
      Get
        ' For example, 20005 gives code 5. A stored value below 20000 makes the subtraction
        ' overflow, and it throws OverflowException.
        Return _data - dollNoHeader
      End Get
      Set(ByVal value As UShort)
        ' Codes above 45535 overflow UShort and throw.
        _data = value + dollNoHeader
      End Set
    End Property

    Public ReadOnly Property Skill() As System.Collections.Generic.List(Of SkillData)
      Get
        Return skillList
      End Get
    End Property

  End Class

#End Region

#Region "スキル情報"
  ''' <summary>
  ''' One 16-bit entry packs the level into bits 9 to 15 and the move code into bits 0 to 8, so
  ''' levels run 0 to 127 and codes 0 to 511. Level 5 with move 33 is (5 &lt;&lt; 9) Or 33 = 0x0A21.
  ''' </summary>
  <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Explicit)>
  Public Class LvSkillSet

    <System.Runtime.InteropServices.FieldOffset(0)>
    Private _data As UInt16

    Public ReadOnly Property Data() As UInt16
      Get
        Return _data
      End Get
    End Property

    Public Sub New(ByVal data As UInt16)
      Me._data = data
    End Sub

    Public Property Lv() As Byte
      Get
        Return CType((_data And &HFE00US) >> 9, Byte)
      End Get
      Set(ByVal value As Byte)
        ' And binds tighter than Or, so the move bits are kept and the new level is laid over
        ' them. Level bits above the seventh fall off the 16-bit shift.
        _data = _data And &H1FFUS Or CUShort(value) << 9
      End Set
    End Property

    Public Property SkillCode() As UInt16
      Get
        Return _data And &H1FFUS
      End Get
      Set(ByVal value As UInt16)
        ' Codes above 511 are cut to their low 9 bits, so 513 is stored as 1.
        _data = _data And &HFE00US Or value And &H1FFUS
      End Set
    End Property
  End Class
#End Region

#Region "TrainersDataSetting"
  ''' <summary>
  ''' Wraps one 32-byte trainer record without copying it, so every setter writes into the array
  ''' passed in. Type is at 0x00 and the name at 0x04-0x09. Four little-endian 16-bit items sit at
  ''' 0x0A-0x11, the party count at 0x18 and the party offset at 0x1C-0x1F.
  ''' </summary>
  Public Class TrainerSet
    Private _data() As Byte
    Public ReadOnly Property Data() As Byte()
      Get
        Return Me._data
      End Get
    End Property
    Public Sub New(ByVal data() As Byte)
      If data.Length <> 32 Then
        Throw New ApplicationException("TrainerData is 32 byte")
      End If
      Me._data = data
    End Sub

    Public Property DataType() As Byte
      Get
        Return Me.Data(&H0)
      End Get
      Set(ByVal value As Byte)
        Me.Data(&H0) = value
      End Set
    End Property
    Public Property Katagaki() As Byte
      Get
        Return Me.Data(&H1)
      End Get
      Set(ByVal value As Byte)
        Me.Data(&H1) = value
      End Set
    End Property
    Public Property BGM() As Byte
      Get
        Return Me.Data(&H2)
      End Get
      Set(ByVal value As Byte)
        Me.Data(&H2) = value
      End Set
    End Property
    Public Property Graphic() As Byte
      Get
        Return Me.Data(&H3)
      End Get
      Set(ByVal value As Byte)
        Me.Data(&H3) = value
      End Set
    End Property
    Public Property Name() As String
      Get
        ' nameBytes(5) declares six elements, indices 0 to 5, matching the six-byte name field at
        ' 0x04.
        Dim nameBytes(5) As Byte
        Array.Copy(Me.Data, &H4, nameBytes, 0, &H6)
        Dim c As New PocketMonsterBinaryConverter
        Return c.GetString(nameBytes)
      End Get
      Set(ByVal value As String)
        Dim c As New PocketMonsterBinaryConverter
        ' GetBytes does not shorten, so only the first six bytes are copied and a longer name is
        ' cut off here.
        Dim o As Byte() = c.GetBytes(value, 6)
        Array.Copy(o, 0, Me.Data, &H4, 6)
      End Set
    End Property
    Private Property Item(ByVal index As Integer) As UInt16
      Get
        If 4 <= index Then
          Throw New ApplicationException("Index is 0 to 3")
        End If
        ' Item n is little-endian at 0x0A + 2n, so item 2 reads bytes 0x0E and 0x0F.
        Dim result As UInt16 = Me.Data(&HA + 2 * index)
        result += CUShort(Me.Data(&HB + 2 * index)) << 8
        Return result
      End Get
      Set(ByVal value As UInt16)
        If 4 <= index Then
          Throw New ApplicationException("Index is 0 to 3")
        End If
        Me.Data(&HA + 2 * index) = CByte(value And &HFF)
        Me.Data(&HB + 2 * index) = CType((value And &HFF00) >> 8, Byte)
      End Set
    End Property
    Public Property Item1() As UInt16
      Get
        Return Me.Item(0)
      End Get
      Set(ByVal value As UInt16)
        Me.Item(0) = value
      End Set
    End Property
    Public Property Item2() As UInt16
      Get
        Return Me.Item(1)
      End Get
      Set(ByVal value As UInt16)
        Me.Item(1) = value
      End Set
    End Property
    Public Property Item3() As UInt16
      Get
        Return Me.Item(2)
      End Get
      Set(ByVal value As UInt16)
        Me.Item(2) = value
      End Set
    End Property
    Public Property Item4() As UInt16
      Get
        Return Me.Item(3)
      End Get
      Set(ByVal value As UInt16)
        Me.Item(3) = value
      End Set
    End Property
    Public Property IsDoubleBattle() As Boolean
      Get
        Return CBool(Me.Data(&H12))
      End Get
      Set(ByVal value As Boolean)
        If value = True Then
          Me.Data(&H12) = 1
        Else
          Me.Data(&H12) = 0
        End If
      End Set
    End Property
    Public Property BattleCheck() As Byte
      Get
        Return Me.Data(&H14)
      End Get
      Set(ByVal value As Byte)
        Me.Data(&H14) = value
      End Set
    End Property
    Public Property DollCount() As Byte
      Get
        Return Me.Data(&H18)
      End Get
      Set(ByVal value As Byte)
        Me.Data(&H18) = value
      End Set
    End Property
    ''' <summary>
    ''' Little-endian: bytes 78 56 34 12 at 0x1C-0x1F read as 0x12345678.
    ''' </summary>
    Public Property DollsOffset() As UInt32
      Get
        Dim result As System.UInt32 = Me.Data(28)
        result += CUInt(Me.Data(29)) << 8
        result += CUInt(Me.Data(30)) << 16
        result += CUInt(Me.Data(31)) << 24
        Return result
      End Get
      Set(ByVal value As UInt32)
        Me.Data(&H1C) = CByte(value And &HFFL)
        Me.Data(&H1D) = CByte((value And &HFF00L) >> 8)
        Me.Data(&H1E) = CByte((value And &HFF0000L) >> 16)
        Me.Data(&H1F) = CByte((value And &HFF000000L) >> 24)
      End Set
    End Property
  End Class
#End Region

#Region "Trainerドールデータ"
  ''' <summary>
  ''' A party member record. Types 0 and 2 are 8 bytes with no move slots, and types 1 and 3 are 16
  ''' bytes with four moves at 0x06-0x0D. Like TrainerSet, it keeps the caller's array.
  ''' </summary>
  Public Class TrainersDollSet
    Private _data() As Byte
    Public ReadOnly Property Data() As Byte()
      Get
        Return Me._data
      End Get
    End Property
    Private _type As Byte
    Public Sub New(ByVal type As Byte, ByVal data() As Byte)
      Dim length As Integer
      Select Case type
        Case 0, 2
          length = 8
        Case 1, 3
          length = 16
        Case Else
          Throw New ApplicationException("No Support TrainerType")
      End Select
      If data.Length <> length Then
        Throw New ApplicationException("Type " & type & _
                                       "TrainersDoll is " & length & " byte")
      End If
      Me._type = type
      Me._data = data
    End Sub
    Public ReadOnly Property Type() As Byte
      Get
        Return Me._type
      End Get
    End Property
    Public Property Unknown1() As Byte
      Get
        Return Me.Data(&H0)
      End Get
      Set(ByVal value As Byte)
        Me.Data(&H0) = value
      End Set
    End Property
    Public Property Lv() As Byte
      Get
        Return Me.Data(&H2)
      End Get
      Set(ByVal value As Byte)
        Me.Data(&H2) = value
      End Set
    End Property
    Public Property DollNo() As UInt16
      Get
        Dim result As UInt16 = Me.Data(4)
        result += CUShort(Me.Data(5)) << 8
        Return result
      End Get
      Set(ByVal value As UInt16)
        Me.Data(4) = CByte(value And &HFF)
        Me.Data(5) = CType((value And &HFF00) >> 8, Byte)
      End Set
    End Property
    ''' <summary>
    ''' Move slot n is little-endian at 6 + 2n, so slot 3 ends at 0x0D, just before the item at
    ''' 0x0E. Types 0 and 2 read 0 and ignore writes.
    ''' </summary>
    Private Property Skill(ByVal index As Integer) As UInt16
      Get
        Select Case Me.Type
          Case 0, 2
            Return 0US
          ' Types 1 and 3 fall through to the read below.
          Case 1, 3
          Case Else
            Throw New ApplicationException("No Support Type")
        End Select
        Dim result As UInt16 = Me.Data(6 + 2 * index)
        result += CUShort(Me.Data(7 + 2 * index)) << 8
        Return result
      End Get
      Set(ByVal value As UInt16)
        Select Case Me.Type
          Case 0, 2
            Return
          Case 1, 3
          Case Else
            Throw New ApplicationException("No Support Type")
        End Select
        Me.Data(6 + 2 * index) = CByte(value And &HFF)
        Me.Data(7 + 2 * index) = CType((value And &HFF00) >> 8, Byte)
      End Set
    End Property
    Public Property Skill1() As UInt16
      Get
        Return Me.Skill(0)
      End Get
      Set(ByVal value As UInt16)
        Me.Skill(0) = value
      End Set
    End Property
    Public Property Skill2() As UInt16
      Get
        Return Me.Skill(1)
      End Get
      Set(ByVal value As UInt16)
        Me.Skill(1) = value
      End Set
    End Property
    Public Property Skill3() As UInt16
      Get
        Return Me.Skill(2)
      End Get
      Set(ByVal value As UInt16)
        Me.Skill(2) = value
      End Set
    End Property
    Public Property Skill4() As UInt16
      Get
        Return Me.Skill(3)
      End Get
      Set(ByVal value As UInt16)
        Me.Skill(3) = value
      End Set
    End Property
    ''' <summary>
    ''' The item sits at 0x06 for 8-byte records and at 0x0E for 16-byte ones, where the move slots
    ''' take 0x06.
    ''' </summary>
    Public Property Item() As UInt16
      Get
        Dim point As Byte
        Select Case Me.Type
          Case 0, 2
            point = &H6
          Case 1, 3
            point = &HE
          Case Else
            Throw New ApplicationException("No Support Type")
        End Select
        Dim result As System.UInt16 = Me.Data(point)
        result += CUShort(Me.Data(point + 1)) << 8
        Return result
      End Get
      Set(ByVal value As UInt16)
        Dim point As Byte
        Select Case Me.Type
          Case 0, 2
            point = &H6
          Case 1, 3
            point = &HE
          Case Else
            Throw New ApplicationException("No Support Type")
        End Select
        Me.Data(point) = CByte(value And &HFF)
        Me.Data(point + 1) = CByte((value And &HFF00) >> 8)
      End Set
    End Property
  End Class
#End Region

#Region "スキル情報"
  ''' <summary>
  ''' Explicit layout overlays the three 32-bit words on twelve single-byte fields, so writing a
  ''' byte property changes the word that shares its offset. On a little-endian host the byte at
  ''' offset 0 is the low byte of i, and the byte at offset 4 is the low byte of ii.
  ''' </summary>
  <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Explicit)>
  Public Class skillInfo
    <System.Runtime.InteropServices.FieldOffset(0)>
    Public i As UInt32
    <System.Runtime.InteropServices.FieldOffset(4)>
    Public ii As UInt32
    <System.Runtime.InteropServices.FieldOffset(8)>
    Public iii As UInt32

    <System.Runtime.InteropServices.FieldOffset(0)>
    Private _i As Byte
    <System.Runtime.InteropServices.FieldOffset(1)>
    Private _ii As Byte
    <System.Runtime.InteropServices.FieldOffset(2)>
    Private _iii As Byte
    <System.Runtime.InteropServices.FieldOffset(3)>
    Private _iv As Byte
    <System.Runtime.InteropServices.FieldOffset(4)>
    Private _v As Byte
    <System.Runtime.InteropServices.FieldOffset(5)>
    Private _vi As Byte
    <System.Runtime.InteropServices.FieldOffset(6)>
    Private _vii As Byte
    <System.Runtime.InteropServices.FieldOffset(7)>
    Private _viii As Byte
    <System.Runtime.InteropServices.FieldOffset(8)>
    Private _ix As Byte
    <System.Runtime.InteropServices.FieldOffset(9)>
    Private _x As Byte
    <System.Runtime.InteropServices.FieldOffset(10)>
    Private _xi As Byte
    <System.Runtime.InteropServices.FieldOffset(11)>
    Private _xii As Byte

    Public Sub New(ByVal first32Bit As UInt32, ByVal second32Bit As UInt32, ByVal third32Bit As UInt32)
      Me.i = first32Bit
      Me.ii = second32Bit
      Me.iii = third32Bit
    End Sub

    Public Property Process() As Byte
      Get
        Return Me._i
      End Get
      Set(ByVal value As Byte)
        Me._i = value
      End Set
    End Property

    Public Property Mighty() As Byte
      Get
        Return Me._ii
      End Get
      Set(ByVal value As Byte)
        Me._ii = value
      End Set
    End Property

    Public Property Type() As Byte
      Get
        Return Me._iii
      End Get
      Set(ByVal value As Byte)
        Me._iii = value
      End Set
    End Property

    Public Property HitRate() As Byte
      Get
        Return Me._iv
      End Get
      Set(ByVal value As Byte)
        Me._iv = value
      End Set
    End Property

    Public Property PP() As Byte
      Get
        Return Me._v
      End Get
      Set(ByVal value As Byte)
        Me._v = value
      End Set
    End Property

    Public Property InvokeRate() As Byte
      Get
        Return Me._vi
      End Get
      Set(ByVal value As Byte)
        Me._vi = value
      End Set
    End Property

    Public Property TargetType() As Target
      Get
        Return CType(_vii, Target)
      End Get
      Set(ByVal value As Target)
        _vii = CByte(value)
      End Set
    End Property

    ''' <summary>
    ''' Target values other than enemyOne are single bits, and the property stores them in one byte.
    ''' </summary>
    Public Enum Target As UInt32
      enemyOne = &H0
      noSelect = &H1
      anyOne = &H2
      enemySumeOne = &H4
      enemyDual = &H8
      self = &H10
      all = &H20
      [field] = &H40
      unknown = &H80
    End Enum

    Public Property Priority() As SByte
      Get
        ' A signed byte: bytes up to 127 read back as themselves, and 128 to 255 as the value
        ' less 256. For example, -1 is stored as 255 (0xFF).
        Return If(Me._viii <= 127, CSByte(Me._viii), CSByte(CInt(Me._viii) - 256))
      End Get
      Set(ByVal value As SByte)
        ' -3 is stored as 253, 256 plus the value.
        Me._viii = CByte(If(value < 0, 256 + value, value))
      End Set
    End Property

    Public Property ProcessFlag() As ProcessFlags
      Get
        Return CType(Me._ix, ProcessFlags)
      End Get
      Set(ByVal value As ProcessFlags)
        Me._ix = CByte(value)
      End Set
    End Property

    ''' <summary>
    ''' Several bits may be set at once, so test a flag with And rather than with equality.
    ''' </summary>
    <Flags()>
    Public Enum ProcessFlags As Byte
      None = &H0

      '0x00000001
      DirectAttack = &H1

      '0x00000002
      MamoruOrMikiri = &H2

      '0x00000004
      MagicCoat = &H4

      '0x00000008
      Yokodori = &H8

      '0x00000010
      Oumugaesi = &H10

      '0x00000020
      Oujanosirusi = &H20

      '0x00000040
      unknown7 = &H40

      '0x00000080
      unknown8 = &H80
    End Enum

    Public Property Unkown10() As Byte
      Get
        Return Me._x
      End Get
      Set(ByVal value As Byte)
        Me._x = value
      End Set
    End Property

    Public Property DependType() As Depend
      Get
        Return CType(Me._xi, Depend)
      End Get
      Set(ByVal value As Depend)
        Me._xi = CByte(value)
      End Set
    End Property

    Public Enum Depend
      Physics = &H0
      Special = &H1
      Change = &H2
      Unkown = &H3
    End Enum

    Public Property Unkown12() As Byte
      Get
        Return Me._xii
      End Get
      Set(ByVal value As Byte)
        Me._xii = value
      End Set
    End Property
  End Class
#End Region


#Region "ドール名データ シリアライズ"

  Public Class DollNameData
    Private _code As UInt16
    Private _name As String

    Public Sub New(ByVal code As UInt16, ByVal name As String)
      _code = code
      _name = name
    End Sub

    Public Property Code() As UInt16
      Get
        Return _code
      End Get
      Set(ByVal value As UInt16)
        _code = value
      End Set
    End Property

    Public Property Name() As String
      Get
        Return _name
      End Get
      Set(ByVal value As String)
        _name = value
      End Set
    End Property

  End Class


#End Region

#Region "スキル名データ シリアライズ"

  Public Class SkillData
    Private _code As UInt16

    Public Sub New()
    End Sub

    Public Sub New(ByVal code As UInt16)
      _code = code
    End Sub

    Public Property Code() As UInt16
      Get
        Return _code
      End Get
      Set(ByVal value As UInt16)
        _code = value
      End Set
    End Property

  End Class


#End Region


End Class
