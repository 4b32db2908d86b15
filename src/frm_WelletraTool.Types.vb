' Declares nested helper types for the form: a sixteen-flag state word, an Int16 that splits into
' two bytes, a native volume broadcast record and a text callback delegate. Bytes move between the
' word types: SW splits an Int16 into bytes, and STW loads one byte into Bit0..Bit7 and another
' into Bit8..Bit15, then packs them back. STW raises Ready on every Bit0 assignment, including
' each HighByte load.
Imports System.Text
Imports System.Drawing.Bitmap
Imports Scripting

Partial Public Class frm_WelletraTool
    Inherits Form

    Private Class STW

        'state word bits
        Private _Bit0 As Boolean
        ''' <summary>
        ''' Bit1 to Bit15 are plain auto-properties; only Bit0 notifies listeners.
        ''' </summary>
        Public Property Bit1 As Boolean
        Public Property Bit2 As Boolean
        Public Property Bit3 As Boolean
        Public Property Bit4 As Boolean
        Public Property Bit5 As Boolean
        Public Property Bit6 As Boolean
        Public Property Bit7 As Boolean
        Public Property Bit8 As Boolean
        Public Property Bit9 As Boolean
        Public Property Bit10 As Boolean
        Public Property Bit11 As Boolean
        Public Property Bit12 As Boolean
        Public Property Bit13 As Boolean
        Public Property Bit14 As Boolean
        Public Property Bit15 As Boolean

        ''' <summary>
        ''' False leaves all sixteen bits False and raises nothing; True loads a pattern that reads
        ''' back as HighByte() = &amp;H7E and LowByte() = &amp;H04. Ready fires here before any
        ''' handler can be attached.
        ''' </summary>
        Public Sub New(ByVal value1 As Boolean)
            If value1 Then
                'start state 
                With Me
                    .Bit0 = False
                    .Bit1 = True
                    .Bit2 = True
                    .Bit3 = True
                    .Bit4 = True
                    .Bit5 = True
                    .Bit6 = True
                    .Bit7 = False
                    .Bit8 = False
                    .Bit9 = False
                    .Bit10 = True
                    .Bit11 = False
                    .Bit12 = False
                    .Bit13 = False
                    .Bit14 = False
                    .Bit15 = False
                End With
            End If
        End Sub

        'put high byte of a word into the state word
        Public Function HighByte(ByVal value1 As Byte) As STW
            ' Bit n uses mask 2^n, so &H81 sets Bit0 and Bit7. Bit0 is assigned first, so Ready
            ' handlers still see the previous Bit1..Bit7.
            Me.Bit0 = CBool(value1 And &H1)
            Me.Bit1 = CBool(value1 And &H2)
            Me.Bit2 = CBool(value1 And &H4)
            Me.Bit3 = CBool(value1 And &H8)
            Me.Bit4 = CBool(value1 And &H10)
            Me.Bit5 = CBool(value1 And &H20)
            Me.Bit6 = CBool(value1 And &H40)
            Me.Bit7 = CBool(value1 And &H80)
            Return Me
        End Function

        'return the the state as as data word
        Public Function HighByte() As Byte
            ' BitArray puts element 0 in the least significant bit of byte 0, so Bit1 and Bit2
            ' alone give &H06; the second array byte stays zero.
            Dim buffer As New BitArray({Me.Bit0, Me.Bit1, Me.Bit2, Me.Bit3, Me.Bit4, Me.Bit5, Me.Bit6, Me.Bit7})
            ' CopyTo with start to zero
            Dim copiedArray As Byte() = {0, 0}
            buffer.CopyTo(copiedArray, 0)
            Return copiedArray(0)
        End Function

        'put low byte of a word into the state word
        Public Function LowByte(ByVal value1 As Byte) As STW
            ' Same mapping as the other loader, but no event is raised.
            Me.Bit8 = CBool(value1 And &H1)
            Me.Bit9 = CBool(value1 And &H2)
            Me.Bit10 = CBool(value1 And &H4)
            Me.Bit11 = CBool(value1 And &H8)
            Me.Bit12 = CBool(value1 And &H10)
            Me.Bit13 = CBool(value1 And &H20)
            Me.Bit14 = CBool(value1 And &H40)
            Me.Bit15 = CBool(value1 And &H80)
            Return Me
        End Function

        'return the the state as as data word
        Public Function LowByte() As Byte
            Dim buffer As New BitArray({Me.Bit8, Me.Bit9, Me.Bit10, Me.Bit11, Me.Bit12, Me.Bit13, Me.Bit14, Me.Bit15})
            ' CopyTo with start to zero
            Dim copiedArray As Byte() = {0, 0}
            buffer.CopyTo(copiedArray, 0)
            Return copiedArray(0)
        End Function


        ''' <summary>
        ''' Raised with the new Bit0 value on every assignment, even when the value is unchanged.
        ''' </summary>
        Public Event Ready(ByVal value As Boolean)

        Public Property Bit0 As Boolean
            Get
                Return Me._Bit0
            End Get
            Set(ByVal value As Boolean)
                Me._Bit0 = value
                RaiseEvent Ready(Me._Bit0)
            End Set
        End Property


    End Class

    Private Structure SW
        Public Property value1 As Int16

        Public Function HighByte() As Byte
            ' GetBytes follows machine byte order; on little-endian hardware &H1234 gives &H34
            ' here and &H12 from LowByte.
            Return BitConverter.GetBytes(value1)(0)
        End Function

        Public Function LowByte() As Byte
            Return BitConverter.GetBytes(value1)(1)
        End Function
    End Structure

    ''' <summary>
    ''' Mirrors the Win32 volume broadcast header, so field order and sizes must match the native
    ''' layout for marshalling.
    ''' </summary>
    Private Structure DEV_BROADCAST_VOLUME
        Public Dbcv_Size As Integer
        Public Dbcv_Devicetype As Integer
        Public Dbcv_Reserved As Integer
        ''' <summary>
        ''' Bit n marks drive letter A plus n, so 8 means D.
        ''' </summary>
        Public Dbcv_Unitmask As Integer
        Public Dbcv_Flags As Short
    End Structure

    ' TextBox SetText Delegate 
    Public Delegate Sub GetTextCallBack(ByVal text As String)

End Class
