Option Strict On
Option Explicit On

Namespace com.telmetec.www
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CaricamentoSoftware2CompletedEventHandler(ByVal sender As Object, ByVal e As CaricamentoSoftware2CompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CaricamentoSoftwareCompletedEventHandler(ByVal sender As Object, ByVal e As CaricamentoSoftwareCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ControllaUserInAutomaticoCompletedEventHandler(ByVal sender As Object, ByVal e As ControllaUserInAutomaticoCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ControllaUserInAutomaticoNuovoCompletedEventHandler(ByVal sender As Object, ByVal e As ControllaUserInAutomaticoNuovoCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ControllaUserInAutomaticoNuovo_11_12_13CompletedEventHandler(ByVal sender As Object, ByVal e As ControllaUserInAutomaticoNuovo_11_12_13CompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CredOkCompletedEventHandler(ByVal sender As Object, ByVal e As CredOkCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CredOkSoftwareCompletedEventHandler(ByVal sender As Object, ByVal e As CredOkSoftwareCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CredOkSoftwareNameCompletedEventHandler(ByVal sender As Object, ByVal e As CredOkSoftwareNameCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CredOkSoftwareNameVersioneCompletedEventHandler(ByVal sender As Object, ByVal e As CredOkSoftwareNameVersioneCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub EmailElencoVariabiliCompletedEventHandler(ByVal sender As Object, ByVal e As EmailElencoVariabiliCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub EmailErroSorteiosCompletedEventHandler(ByVal sender As Object, ByVal e As EmailErroSorteiosCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub EmailErroreComFechamentoCompletedEventHandler(ByVal sender As Object, ByVal e As EmailErroreComFechamentoCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub EmailErroreComFechamentoNewCompletedEventHandler(ByVal sender As Object, ByVal e As EmailErroreComFechamentoNewCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub EmailErroreCompletedEventHandler(ByVal sender As Object, ByVal e As EmailErroreCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub EmailMsgCompletedEventHandler(ByVal sender As Object, ByVal e As EmailMsgCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ExcluirSistemaCompletedEventHandler(ByVal sender As Object, ByVal e As ExcluirSistemaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ExcluirSistemaLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As ExcluirSistemaLotecaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub FileSetupZipCompletedEventHandler(ByVal sender As Object, ByVal e As FileSetupZipCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub FileSetupZipW10CompletedEventHandler(ByVal sender As Object, ByVal e As FileSetupZipW10CompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub FileZipUpdateDBCompletedEventHandler(ByVal sender As Object, ByVal e As FileZipUpdateDBCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeElencoFileCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeElencoFileCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeElencoFileLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeElencoFileLotecaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeLocalizadorCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeLocalizadorCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeNuovaSenhaSerialLotofacilCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeNuovaSenhaSerialLotofacilCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeNuovaSenhaSerialLotomaniaCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeNuovaSenhaSerialLotomaniaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeNuovaSenhaSerialMegasenaCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeNuovaSenhaSerialMegasenaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeSenhaCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeSenhaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeSenhaNuovoCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeSenhaNuovoCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeSenhaSerialCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeSenhaSerialCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeSenhaSerialLotomaniaCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeSenhaSerialLotomaniaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeVersioneAplicacoesDuplasenaW10CompletedEventHandler(ByVal sender As Object, ByVal e As LeggeVersioneAplicacoesDuplasenaW10CompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeVersioneAplicacoesLotofacilW10CompletedEventHandler(ByVal sender As Object, ByVal e As LeggeVersioneAplicacoesLotofacilW10CompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeVersioneAplicacoesLotofacilXPCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeVersioneAplicacoesLotofacilXPCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeVersioneAplicacoesLotomaniaW10CompletedEventHandler(ByVal sender As Object, ByVal e As LeggeVersioneAplicacoesLotomaniaW10CompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeVersioneAplicacoesLotomaniaXPCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeVersioneAplicacoesLotomaniaXPCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeVersioneAplicacoesQuinaW10CompletedEventHandler(ByVal sender As Object, ByVal e As LeggeVersioneAplicacoesQuinaW10CompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeVersionePlotofacilCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeVersionePlotofacilCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeVersionePlotomaniaCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeVersionePlotomaniaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeVersionePmegasenaCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeVersionePmegasenaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LerpostCompletedEventHandler(ByVal sender As Object, ByVal e As LerpostCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaExemploCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaExemploCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaExemploLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaExemploLotecaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaLotecaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaTempCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaTempCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaTempLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaTempLotecaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaWCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaWCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaWLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaWLotecaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SalvaSistemaCompletedEventHandler(ByVal sender As Object, ByVal e As SalvaSistemaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SalvaSistemaLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As SalvaSistemaLotecaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UserPresenteCompletedEventHandler(ByVal sender As Object, ByVal e As UserPresenteCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileApplicazioni2019CompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileApplicazioni2019CompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileApplicazioniCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileApplicazioniCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileDuplasenaAppCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileDuplasenaAppCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileDuplasenaCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileDuplasenaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileLotecaAppCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileLotecaAppCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileLotecaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileLotofacilAppCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileLotofacilAppCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileLotofacilCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileLotofacilCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileLotogolAppCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileLotogolAppCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileLotogolCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileLotogolCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileLotomaniaAppCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileLotomaniaAppCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileLotomaniaCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileLotomaniaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileMegasenaAppCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileMegasenaAppCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileMegasenaCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileMegasenaCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileQuinaAppCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileQuinaAppCompletedEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileQuinaCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileQuinaCompletedEventArgs)
    
End Namespace
