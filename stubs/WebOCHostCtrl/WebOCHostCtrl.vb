' Stand-in for the Reports.WebOCHostCtrl browser control (placeholder until it lands).
Namespace Reports
End Namespace
