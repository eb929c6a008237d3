''' <summary>
''' Keeps a single copy running by trying to own a named system mutex whose name is the entry
''' assembly's full name. CreateMutex returns True only in the process that created it; if
''' creation fails, it returns False. ReleaseMutex closes it.
''' </summary>
Public Class SingleInstance
	Public Shared Property Mutex() As System.Threading.Mutex = Nothing

	Public Shared Function CreateMutex() As Boolean
		Dim result As Boolean = False
		Try
			Mutex = New System.Threading.Mutex(True, System.Reflection.Assembly.GetEntryAssembly().FullName, result)
		Catch ex As Exception

		End Try
		Return result
	End Function

	Public Shared Sub ReleaseMutex()
		Try
			If Mutex IsNot Nothing Then
				Mutex.Close()
			End If
		Catch ex As Exception

		End Try
	End Sub

End Class
