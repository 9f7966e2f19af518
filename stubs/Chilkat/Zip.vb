' Stand-in for the Chilkat zip component (placeholder until it lands).
Namespace Chilkat
End Namespace
