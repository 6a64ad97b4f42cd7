' Stand-in placeholder: being filled.
Friend Module Placeholder_GoogleTranslate
End Module
