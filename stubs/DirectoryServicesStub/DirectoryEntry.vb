' Stand-in für ADSI und System.DirectoryServices: nur DirectoryEntry (Path, Name, SchemaClassName,
' Children, Dispose) und DirectoryEntries mit dem Anbieter "WinNT:", wie PriviRa das Netzwerk durchsucht.
' "WinNT:" hat als einziges Kind die Arbeitsgruppe bzw. Domäne dieses Rechners (seine DNS-Domäne,
' ohne eine solche wie unter Windows "WORKGROUP"), diese hat als einziges Kind diesen Rechner.
Imports System.Collections.Generic
Imports System.Net.NetworkInformation

Namespace System.DirectoryServices

    Public Class DirectoryEntry
        Inherits System.ComponentModel.Component

        Private sPfad As String = ""

        Public Sub New()
        End Sub

        Private Sub New(ByVal path As String)
            sPfad = path
        End Sub

        Public Property Path() As String
            Get
                Return sPfad
            End Get
            Set(ByVal value As String)
                sPfad = value
            End Set
        End Property

        ''' <summary>Letzter Teil des Pfads: "WinNT://WORKGROUP/PC1" ergibt "PC1".</summary>
        Public ReadOnly Property Name() As String
            Get
                Dim aTeile As String() = Teile()
                Return If(aTeile.Length = 0, sPfad, aTeile(aTeile.Length - 1))
            End Get
        End Property

        ''' <summary>"WinNT:" ist Namespace, "WinNT://Domäne" Domain, "WinNT://Domäne/Rechner" Computer.</summary>
        Public ReadOnly Property SchemaClassName() As String
            Get
                Select Case Teile().Length
                    Case 0 : Return "Namespace"
                    Case 1 : Return "Domain"
                    Case Else : Return "Computer"
                End Select
            End Get
        End Property

        Public ReadOnly Property Children() As DirectoryEntries
            Get
                Dim lKinder As New List(Of DirectoryEntry)
                Dim aTeile As String() = Teile()
                Dim sGruppe As String = Arbeitsgruppe()
                If aTeile.Length = 0 AndAlso sPfad = "WinNT:" Then
                    lKinder.Add(New DirectoryEntry("WinNT://" & sGruppe))
                ElseIf aTeile.Length = 1 AndAlso String.Equals(aTeile(0), sGruppe, StringComparison.OrdinalIgnoreCase) Then
                    lKinder.Add(New DirectoryEntry("WinNT://" & sGruppe & "/" & Environment.MachineName))
                End If
                Return New DirectoryEntries(lKinder)
            End Get
        End Property

        Private Function Teile() As String()
            If Not sPfad.StartsWith("WinNT://") Then Return New String() {}
            Return sPfad.Substring(8).Split(New Char() {"/"c}, StringSplitOptions.RemoveEmptyEntries)
        End Function

        Private Shared Function Arbeitsgruppe() As String
            Dim sDomaene As String = IPGlobalProperties.GetIPGlobalProperties().DomainName
            If String.IsNullOrEmpty(sDomaene) OrElse sDomaene = "(none)" Then Return "WORKGROUP"
            Return sDomaene
        End Function
    End Class

    Public Class DirectoryEntries
        Implements IEnumerable

        Private lEintraege As List(Of DirectoryEntry)

        Friend Sub New(ByVal eintraege As List(Of DirectoryEntry))
            lEintraege = eintraege
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return lEintraege.GetEnumerator()
        End Function
    End Class

End Namespace
