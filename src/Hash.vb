' Hashes strings to 32 bits in the Jenkins one-at-a-time style, without regard to case or slash
' direction. GetHash lowercases the input, maps backslash to slash, and mixes characters until the
' end or a null character. HashContainer reads the same four bytes as signed or unsigned.
Imports System.Runtime.InteropServices
Public Module Hash

    Public VELOCITY_MULTIPLIER As Single = 50.0F

    Function GetHash(ByVal str As String) As UInt32

        Dim last_hash_value As UInt32 = 0

        Dim final_hash_value As Long = 0
        Dim i As Integer = 0
        Dim IsNullReached As Boolean = False

        ' str must hold at least one character, since index 0 is read unchecked. A leading null
        ' character stops the loop before any character is mixed, so the result is 0, which the
        ' final step turns into 2.
        If str(i) = vbNullChar Then
            IsNullReached = True
            i += 1
        End If


        str = str.ToLower()
        While i < str.Length
            Dim ch As String = str(i)
            If IsNullReached Or vbNullChar = ch Then
                Exit While
            End If
            If ch = "\" Then
                ch = "/"
            End If
            ' The sums and shifts are kept to 32 bits, as the UInt32 hash wraps.
            Dim POW As Long = (last_hash_value + AscW(ch)) And UInt32.MaxValue
            last_hash_value = (POW << 10) And UInt32.MaxValue

            POW = (POW + last_hash_value) And UInt32.MaxValue

            last_hash_value = POW >> 6

            last_hash_value = last_hash_value Xor POW
            i = i + 1
        End While
        final_hash_value = last_hash_value << 3

        final_hash_value = (last_hash_value + final_hash_value) And UInt32.MaxValue

        Dim POW2 As Long = final_hash_value >> 11

        final_hash_value = (POW2 Xor final_hash_value)

        POW2 = (final_hash_value << 15) And UInt32.MaxValue
        last_hash_value = (POW2 + final_hash_value) And UInt32.MaxValue
        ' Results stay at 2 or above: 0 becomes 2 and 1 becomes 3.
        If last_hash_value < 2 Then
            last_hash_value = last_hash_value + 2
        End If

        Return last_hash_value
    End Function
    ''' <summary>
    ''' Both fields share offset 0, so setting UInt32 to &amp;HFFFFFFFF makes Int32 read -1.
    ''' </summary>
    <StructLayout(LayoutKind.Explicit)> _
    Public Structure HashContainer
        <FieldOffset(0)> _
        Public Int32 As Integer

        <FieldOffset(0)> _
        Public UInt32 As UInteger

    End Structure
End Module
