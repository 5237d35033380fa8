' The names that the forms share.
Module Globals
    ''' <summary>
    ''' One service client is shared by every form, so a handler added to one of its events (as in
    ''' Results) stays until it is removed.
    ''' </summary>
    Public wsd As New VELBERO.wsVELBERO
    Public cy As VELBERO.Community
    Public cmy As String = "", CmyName As String = "", hub As String = ""
    Public org As String = "", grp As String = "", ven As String = ""
    Public lid As Long, sid As String = "0", tid As String = ""
    ''' <summary>
    ''' The indexes start at -1, which is outside cy.org and its lists, so they must be set before
    ''' any form indexes with them.
    ''' </summary>
    Public odx As Integer = -1, gdx As Integer = -1, vdx As Integer = -1
    ''' <summary>
    ''' ReportMode picks the heading from Reports.modes (0 source, 1 local, 2 US dollar) and is
    ''' passed to the service with each ticket query.
    ''' </summary>
    Public exx As Double, ReportMode As Integer, dat As String
    Public SignedIn As Boolean, VenChanged As Boolean
    Public manager As String, managerLevel As Integer
    ''' <summary>
    ''' Reports and the CSV export both write their files into this folder under the user's
    ''' documents.
    ''' </summary>
    Public pdfPath As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "TermGrps")
    Public qes As Question, cal As Calendar, wgm As waitngForm
    Public mfm As formTellerLogin, fod As formPoolTotals, epw As passwords, rfm As Results
End Module
