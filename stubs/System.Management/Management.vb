' Stand-in for System.Management (WMI), which throws NotImplementedException under Mono. It holds
' only what QuadaRex's mLicensing calls, and answers the two WMI classes it asks for from
' /proc/cpuinfo and /sys/class/net, read at each call.
Imports System.Collections.Generic
Imports System.IO

Namespace System.Management

    Public Class PropertyData
        Public Property Value As Object
    End Class

    Public Class ManagementObject
        Public ReadOnly Property Properties As New Dictionary(Of String, PropertyData)

        Friend Sub Ustaw(ByVal nazwa As String, ByVal wartosc As Object)
            Properties(nazwa) = New PropertyData With {.Value = wartosc}
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementClass
        Private ReadOnly sciezka As String

        Public Sub New(ByVal path As String)
            sciezka = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Dim wynik As New ManagementObjectCollection
            Select Case sciezka
                Case "Win32_Processor"
                    ' Jeden obiekt na procesor; ProcessorId to sygnatura CPUID (EAX) złożona z
                    ' rodziny, modelu i kroku podanych w /proc/cpuinfo.
                    For Each blok As String In File.ReadAllText("/proc/cpuinfo").Split({vbLf & vbLf}, StringSplitOptions.RemoveEmptyEntries)
                        Dim pola As New Dictionary(Of String, Integer)
                        For Each linia As String In blok.Split(CChar(vbLf))
                            Dim czesci As String() = linia.Split(":"c)
                            Dim liczba As Integer
                            If czesci.Length = 2 AndAlso Integer.TryParse(czesci(1).Trim(), liczba) Then pola(czesci(0).Trim()) = liczba
                        Next
                        Dim rodzina As Integer = If(pola.ContainsKey("cpu family"), pola("cpu family"), 0)
                        Dim model As Integer = If(pola.ContainsKey("model"), pola("model"), 0)
                        Dim krok As Integer = If(pola.ContainsKey("stepping"), pola("stepping"), 0)
                        Dim sygnatura As Integer = krok Or ((model And &HF) << 4) Or (Math.Min(rodzina, 15) << 8) Or ((model >> 4) << 16) Or ((rodzina - Math.Min(rodzina, 15)) << 20)
                        Dim procesor As New ManagementObject
                        ' Unlike WMI on Windows, whose ProcessorId also holds feature flags in its
                        ' upper eight hex digits, this stub leaves them zero and fills only the
                        ' signature.
                        procesor.Ustaw("ProcessorId", sygnatura.ToString("X16"))
                        wynik.Add(procesor)
                    Next
                Case "Win32_NetworkAdapterConfiguration"
                    For Each karta As String In Directory.GetDirectories("/sys/class/net")
                        Dim adapter As New ManagementObject
                        ' IPEnabled here is only whether operstate is up, not whether TCP/IP is
                        ' bound, as in WMI.
                        adapter.Ustaw("IPEnabled", File.ReadAllText(Path.Combine(karta, "operstate")).Trim() = "up")
                        adapter.Ustaw("MacAddress", File.ReadAllText(Path.Combine(karta, "address")).Trim().ToUpperInvariant())
                        wynik.Add(adapter)
                    Next
            End Select
            Return wynik
        End Function
    End Class
End Namespace
