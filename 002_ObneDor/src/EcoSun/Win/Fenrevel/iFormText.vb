' Declares a public interface with one parameterless method, UrobNadpisRot.
Namespace EcoSun.Win.Fenrevel

	Public Interface iFormText
		Sub UrobNadpisRot()
	End Interface

End Namespace
