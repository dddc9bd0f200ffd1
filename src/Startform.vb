Imports System.IO
Imports System.ServiceModel
Imports BelriLin.LorvinixASP
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Startform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing until a findenStattSuchen instance is assigned. It is Public, so other code can
    ''' reach the open instance through this field.
    ''' </summary>
    Public frmFindenStattSuchen As findenStattSuchen
    ''' <summary>
    ''' FileInfo caches Length, Exists and the timestamps at first access. Call Refresh before
    ''' reading them if the database file may have changed since.
    ''' </summary>
    Public HauptDBFileInfo As System.IO.FileInfo
    ''' <summary>
    ''' True while the catalogue file could not be read, so closing does not write over it.
    ''' </summary>
    Private ArtikeldatenbankUnlesbar As Boolean

    Private btr As BHT300Read

    'Druckvariablen

    ''' <summary>
    ''' This list is Nothing until something assigns it. It is Public, so code outside this form can
    ''' set it.
    ''' </summary>
    Public DruckerBarcodelisteArtikelliste As List(Of Artikel)

    ''' <summary>
    ''' Nothing until assigned, like the barcode list. Being Public, it can be filled from outside
    ''' this form.
    ''' </summary>
    Public DruckerKatalogArtikelliste As List(Of Artikel)

#Region "Aktionenanzeige"
    ''' <summary>
    ''' Both lists are Nothing until created.
    ''' </summary>
    Private AktionsArtikelListe As List(Of Artikel)
    Private AktionsArtikelPictureBoxListe As List(Of PictureBox)
#End Region

#Region "Preisberechnung"
#End Region

    ''' <summary>
    ''' Holds components created alongside the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

End Class
