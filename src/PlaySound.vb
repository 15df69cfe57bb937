' Plays short sounds that are embedded in the assembly as manifest resources. Each public method
' reads one named resource into a byte array and hands it to PlayPinned. PlayPinned passes the
' bytes to PlaySoundW and keeps that array pinned in a shared handle until the next sound replaces
' it.
Option Explicit On 
Option Strict On

Imports System
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices


Namespace Kakuro
	Public Class PlaySound
		''' <summary>
		''' Native sound call from coredll.dll; the sound's bytes are passed as szSound, and hMod is
		''' zero.
		''' </summary>
		Private Declare Unicode Function PlaySoundW Lib "coredll.dll" ( _
				ByVal szSound() As Byte, ByVal hMod As IntPtr, ByVal playSoundFlags As Integer) As Integer

		''' <summary>
		''' Pin on the buffer of the last sound played. It stays unallocated until the first call.
		''' </summary>
		Private Shared soundHandle As GCHandle

		''' <summary>
		''' The new buffer is pinned before it is played, and the previous pin is freed only after
		''' that. Only the newest array is kept fixed in memory.
		''' </summary>
		Private Shared Sub PlayPinned(ByVal data() As Byte)
			Dim h As GCHandle = GCHandle.Alloc(data, GCHandleType.Pinned)
			PlaySoundW(data, IntPtr.Zero, 5)
			If soundHandle.IsAllocated Then soundHandle.Free()
			soundHandle = h
		End Sub

		Public Shared Sub MenuPop()
			Dim asm As Assembly = Assembly.GetExecutingAssembly()
			Dim s As Stream = asm.GetManifestResourceStream("Kakuro.MenuPop.wav")
			' VB array bounds are inclusive, so a 1000-byte resource gives a 1001-byte array. Read
			' fills indexes 0 to 999, and the last byte stays zero.
			Dim data(CInt(s.Length)) As Byte
			s.Read(data, 0, CInt(s.Length))
			s.Close()
			PlayPinned(data)
		End Sub

		Public Shared Sub ClickItem()
			Dim asm As Assembly = Assembly.GetExecutingAssembly()
			Dim s As Stream = asm.GetManifestResourceStream("Kakuro.hwandsw.wav")
			Dim data(CInt(s.Length)) As Byte
			s.Read(data, 0, CInt(s.Length))
			s.Close()
			PlayPinned(data)
		End Sub

		Public Shared Sub PressDown()
			Dim asm As Assembly = Assembly.GetExecutingAssembly()
			Dim s As Stream = asm.GetManifestResourceStream("Kakuro.PressDown.wav")
			Dim data(CInt(s.Length)) As Byte
			s.Read(data, 0, CInt(s.Length))
			s.Close()
			PlayPinned(data)
		End Sub

		Public Shared Sub ClickGrid()
			Dim asm As Assembly = Assembly.GetExecutingAssembly()
			' Same resource as ClickItem.
			Dim s As Stream = asm.GetManifestResourceStream("Kakuro.hwandsw.wav")
			Dim data(CInt(s.Length)) As Byte
			s.Read(data, 0, CInt(s.Length))
			s.Close()
			PlayPinned(data)
		End Sub

		Public Shared Sub Startup()
			Dim asm As Assembly = Assembly.GetExecutingAssembly()
			Dim s As Stream = asm.GetManifestResourceStream("Kakuro.Startup.wav")
			Dim data(CInt(s.Length)) As Byte
			s.Read(data, 0, CInt(s.Length))
			s.Close()
			PlayPinned(data)
		End Sub

		Public Shared Sub Close()
			Dim asm As Assembly = Assembly.GetExecutingAssembly()
			Dim s As Stream = asm.GetManifestResourceStream("Kakuro.Close.wav")
			Dim data(CInt(s.Length)) As Byte
			s.Read(data, 0, CInt(s.Length))
			s.Close()
			PlayPinned(data)
		End Sub

		Public Shared Sub Undo()
			Dim asm As Assembly = Assembly.GetExecutingAssembly()
			Dim s As Stream = asm.GetManifestResourceStream("Kakuro.PencilShort1.wav")
			Dim data(CInt(s.Length)) As Byte
			s.Read(data, 0, CInt(s.Length))
			s.Close()
			PlayPinned(data)
		End Sub

		Public Shared Sub SolvedIt()
			Dim asm As Assembly = Assembly.GetExecutingAssembly()
			Dim s As Stream = asm.GetManifestResourceStream("Kakuro.SolvedIt.wav")
			Dim data(CInt(s.Length)) As Byte
			s.Read(data, 0, CInt(s.Length))
			s.Close()
			PlayPinned(data)
		End Sub

		''' <summary>
		''' Like the others, this reads a fresh copy of the resource on every call rather than
		''' caching it.
		''' </summary>
		Public Shared Sub TickTock()
			Dim asm As Assembly = Assembly.GetExecutingAssembly()
			Dim s As Stream = asm.GetManifestResourceStream("Kakuro.TickTock.wav")
			Dim data(CInt(s.Length)) As Byte
			s.Read(data, 0, CInt(s.Length))
			s.Close()
			PlayPinned(data)
		End Sub

	End Class
End Namespace
