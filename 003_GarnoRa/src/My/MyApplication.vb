' Extends the partial My.Application class with a settable boolean flag that starts out False.
Option Strict On

Namespace My

	Partial Friend Class MyApplication
		Private i_CanConnectToSage As Boolean = False

		Public Property CanConnectToSage As Boolean
			Get
				Return i_CanConnectToSage
			End Get
			Set(value As Boolean)
				i_CanConnectToSage = value
			End Set
		End Property

	End Class

End Namespace
