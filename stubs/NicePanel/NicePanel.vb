' Stand-in for PureComponents.NicePanel (placeholder until it lands).
Namespace PureComponents.NicePanel
End Namespace
