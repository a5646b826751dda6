Namespace JRO
''' <summary>
''' Keeps the mitaro.JRO namespace that importactiva.vb imports in existence.
''' </summary>
Friend Class JetEngine ' waarom deze hier is geplaatst, zie opmerking ergens

End Class

End Namespace
