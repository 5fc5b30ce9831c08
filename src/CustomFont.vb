Imports System.Runtime.InteropServices
Imports System.Drawing.Text
Module CustomFont

    Private _pfc As PrivateFontCollection = Nothing

    Public ReadOnly Property GetInstance(Size As Single, style As FontStyle) As Font
        Get
            'Load the font only ONCE !
            If _pfc Is Nothing Then
                LoadFont()
            End If

            ' Mono draws a font of a private collection as empty boxes. By its family name it draws
            ' the installed font (Debian's fonts-dseg), or its default font where that is missing.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then Return New Font(_pfc.Families(0).Name, Size, style)
            ' Families(0) is the only family this collection is given.
            Return New Font(_pfc.Families(0), Size, style)

        End Get
    End Property

    Private Sub LoadFont()
        Try
            _pfc = New PrivateFontCollection

            ' The font bytes are copied into unmanaged memory because AddMemoryFont takes a
            ' pointer. The collection reads that memory for as long as it is used, so it is kept.
            Dim memFont As IntPtr = Marshal.AllocCoTaskMem(My.Resources.Digital_dream_Narrow.Length)
            Marshal.Copy(My.Resources.Digital_dream_Narrow, 0, memFont, My.Resources.Digital_dream_Narrow.Length)
            _pfc.AddMemoryFont(memFont, My.Resources.Digital_dream_Narrow.Length)
        Catch ex As Exception
        End Try
    End Sub

    Public Function getNumberOfDecPlaces(ByVal decimalNum As Double) As Integer
        Dim amt As Double

        Dim decplaces As Integer = 1
        amt = 1

        ' Mod runs on Decimal values to avoid binary rounding. For example, 2.75 is tested against
        ' 1, 0.1 and 0.01 and returns 2, while a whole number returns 0.
        While (CDec(decimalNum) Mod CDec(amt) <> 0)
            amt = 1 / 10 ^ decplaces
            decplaces = decplaces + 1
        End While

        Return decplaces - 1
    End Function

End Module
