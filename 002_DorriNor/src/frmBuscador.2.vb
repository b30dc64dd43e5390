#Region "Imports"
Imports CommonUI
Imports System.Drawing
Imports System.Windows.Forms
Imports CrioControlesBase
Imports System.data
Imports System.data.SqlClient
Imports System.Windows.Forms.Cursors
Imports CRIOUICombo
Imports System.Math
Imports System.ComponentModel.Design
Imports CrioUI.Busquedas.Popups
Imports CrioUI.Utils.ControlesUsuario
Imports CrioUI.ControlesDeUsuario.Controles
Imports CrioUI.ControlesDeUsuario.Popups
Imports CrioUI.ControlesDeUsuario
Imports vb = Microsoft.VisualBasic

Imports System.Web
Imports System.Web.Mail
Imports System.Web.Mail.MailMessage
Imports System.Web.Mail.SmtpMail
Imports DorriNor.CrioSmtpMail

Imports CRIOUI.Reportes.ReporteBusquedaPersonalizado
Imports CRIOUI

Imports GalriRel.BaseDeDatos.BasePN
Imports GalriRel.BaseDeDatos
Imports CrioUI.AccesoDatos.Consultas
Imports System.Threading.Thread
Imports GalriRel.Utilidades.Idiomas.ArchivoDeIdiomas
Imports CrioUI.Reportes
Imports GalriRel.Excepciones
Imports DorriNor.VentanasAuxiliares
Imports CrioUI.Plugins

#End Region

Partial Public Class frmBuscador
    Inherits CommonUI.VentanaBase

#Region "Campos"
#End Region

End Class
