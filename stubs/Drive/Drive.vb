' Stand-in for the frequency converter (a device, not rebuilt here). It serves one pseudo-terminal,
' linked where SerialPort.GetPortNames lists it, answers every telegram of the tool from a table of
' parameter values (a write stores, a read answers what is stored) and prints each telegram.
' Use: mono Drive.exe DATAFILE [PORT]   (PORT defaults to /dev/ttyUSB0)
Imports System
Imports System.Collections.Generic
Imports System.IO
Imports System.Runtime.InteropServices

Module Drive

    <DllImport("libc", SetLastError:=True)> Private Function posix_openpt(ByVal flags As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function grantpt(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function unlockpt(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function ptsname(ByVal fd As Integer) As IntPtr
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function open(ByVal path As String, ByVal flags As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function read(ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function write(ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function tcgetattr(ByVal fd As Integer, ByVal termios As Byte()) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function tcsetattr(ByVal fd As Integer, ByVal actions As Integer, ByVal termios As Byte()) As Integer
    End Function
    <DllImport("libc")> Private Sub cfmakeraw(ByVal termios As Byte())
    End Sub
    <DllImport("libc", SetLastError:=True)> Private Function symlink(ByVal target As String, ByVal linkpath As String) As Integer
    End Function

    Private Const O_RDWR As Integer = 2
    Private Const O_NOCTTY As Integer = &H100

    Private ReadOnly Table As New Dictionary(Of String, Integer)

    Sub Main(ByVal args() As String)
        Dim Port As String = If(args.Length > 1, args(1), "/dev/ttyUSB0")
        For Each Line As String In File.ReadAllLines(args(0))
            Dim Fields() As String = Line.Split("#"c)(0).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If Fields.Length >= 2 Then Table(Fields(0)) = CInt(Fields(1))
        Next

        Dim Master As Integer = posix_openpt(O_RDWR Or O_NOCTTY)
        If Master < 0 OrElse grantpt(Master) <> 0 OrElse unlockpt(Master) <> 0 Then Throw New IOException("no pseudo-terminal")
        Dim SlaveName As String = Marshal.PtrToStringAnsi(ptsname(Master))
        ' Our own handle on the slave keeps the line up while the tool closes and opens it.
        Dim Slave As Integer = open(SlaveName, O_RDWR Or O_NOCTTY)
        Dim Termios(255) As Byte
        tcgetattr(Slave, Termios)
        cfmakeraw(Termios)
        tcsetattr(Slave, 0, Termios)
        File.Delete(Port)
        If symlink(SlaveName, Port) <> 0 Then Throw New IOException("cannot link " & Port)
        Console.WriteLine("drive on " & Port & " (" & SlaveName & ")")

        Dim Telegram(15) As Byte
        Dim Count As Integer = 0
        Dim One(0) As Byte
        Do
            If read(Master, One, New IntPtr(1)).ToInt64() <> 1 Then
                Threading.Thread.Sleep(10)
                Continue Do
            End If
            ' A telegram starts with 2 and its length byte: 14 for 16 bytes, 12 for 14 bytes.
            If (Count = 0 And One(0) <> 2) Or (Count = 1 And One(0) <> 14 And One(0) <> 12) Then
                Count = 0
                Continue Do
            End If
            Telegram(Count) = One(0)
            Count += 1
            If Count >= 2 AndAlso Count = Telegram(1) + 2 Then
                Dim Answer() As Byte = Serve(Telegram, Count)
                If Answer IsNot Nothing Then write(Master, Answer, New IntPtr(Answer.Length))
                Count = 0
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Answers one telegram: the request's bytes with the stored value of a read in bytes 7-10 and
    ''' a new check byte. A telegram with a wrong check byte gets no answer.
    ''' </summary>
    Function Serve(ByVal Telegram() As Byte, ByVal Length As Integer) As Byte()
        If CheckByte(Telegram, Length) <> Telegram(Length - 1) Then Return Nothing

        Dim Kind As Integer = Telegram(3) >> 4
        Dim Key As String = ((Telegram(3) And &HF) * 256 + Telegram(4)) & "." & (Telegram(5) * 256 + Telegram(6))
        Dim Rest As Integer = If(Length = 16, 11, 9)
        Dim ControlWord As Integer = Telegram(Rest) * 256 + Telegram(Rest + 1)
        Dim SetPoint As Short = CShort(((Telegram(Rest + 2) * 256 + Telegram(Rest + 3)) Xor &H8000) - &H8000)
        Dim Answer(Length - 1) As Byte
        Array.Copy(Telegram, Answer, Length)

        Select Case Kind
            Case 1
                Dim Value As Integer = 0
                Table.TryGetValue(Key, Value)
                Dim Bytes() As Byte = BitConverter.GetBytes(Value)
                Answer(7) = Bytes(3) : Answer(8) = Bytes(2) : Answer(9) = Bytes(1) : Answer(10) = Bytes(0)
                Console.WriteLine("read {0} -> {1} cw {2:X4} sp {3}", Key, Value, ControlWord, SetPoint)
            Case 2
                Table(Key) = CShort(((Telegram(7) * 256 + Telegram(8)) Xor &H8000) - &H8000)
                Console.WriteLine("write {0} = {1} w cw {2:X4} sp {3}", Key, Table(Key), ControlWord, SetPoint)
            Case 3
                Table(Key) = BitConverter.ToInt32(New Byte() {Telegram(10), Telegram(9), Telegram(8), Telegram(7)}, 0)
                Console.WriteLine("write {0} = {1} dw cw {2:X4} sp {3}", Key, Table(Key), ControlWord, SetPoint)
        End Select

        Answer(Length - 1) = CheckByte(Answer, Length)
        Return Answer
    End Function

    ''' <summary>The XOR of all bytes of a telegram before its last one.</summary>
    Function CheckByte(ByVal Telegram() As Byte, ByVal Length As Integer) As Byte
        Dim Check As Byte = 0
        For i As Integer = 0 To Length - 2
            Check = Check Xor Telegram(i)
        Next
        Return Check
    End Function

End Module
