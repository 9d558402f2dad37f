' Stand-in for OpenWire and Vcl, the pin and data types of the Mitov video libraries: pins that
' Connect and Disconnect both ways and pass frames from a source pin to the sink pins joined to it.
Imports System.Collections.Generic
Imports System.Drawing

Namespace OpenWire
    ''' <summary>The designer's saved pin links; the program joins its pins in code instead.</summary>
    Public Class PinConnections
    End Class

    Namespace Proxy
        Public MustInherit Class Pin
            Public Property ConnectionData As PinConnections
            Friend ReadOnly Links As New List(Of Pin)
            ''' <summary>Called with each frame that reaches this pin.</summary>
            Friend Receiver As Action(Of Bitmap)

            Public Function Connect(other As Pin) As Boolean
                If other Is Nothing OrElse other Is Me Then Return False
                If Not Links.Contains(other) Then Links.Add(other)
                If Not other.Links.Contains(Me) Then other.Links.Add(Me)
                Return True
            End Function

            Public Sub Disconnect()
                For Each p As Pin In Links.ToArray()
                    p.Links.Remove(Me)
                Next
                Links.Clear()
            End Sub

            ''' <summary>Hands a frame to every joined pin that takes frames.</summary>
            Friend Sub Send(frame As Bitmap)
                For Each p As Pin In Links.ToArray()
                    If p.Receiver IsNot Nothing Then p.Receiver(frame)
                Next
            End Sub
        End Class

        Public Class SourcePin
            Inherits Pin
        End Class

        Public Class SinkPin
            Inherits Pin
        End Class

        Public Class StatePin
            Inherits Pin
        End Class
    End Namespace
End Namespace

Namespace Vcl
    Public Class VclBinaryData
    End Class

    Public Class Strings
        Private ReadOnly mItems As New List(Of String)

        Public ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As String
            Get
                Return mItems(index)
            End Get
        End Property

        Public Sub Add(s As String)
            mItems.Add(s)
        End Sub
    End Class
End Namespace
