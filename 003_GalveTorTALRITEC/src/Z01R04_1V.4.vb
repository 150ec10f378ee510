' Declares the labels, text boxes and group header section of the Z01R04_1V report as private
' WithEvents fields. The class inherits its page rendering from ActiveReports' SectionReport.
' Because the class is Partial, these fields join every other Partial declaration of Z01R04_1V
' into one type, and members there can set the fields' text, values or visibility by name. The
' text boxes form six families named TextBoxK_HFC, HBC, HFT, HBT, PF and PB, each numbered 1 to 6,
' alongside title, subtitle and many numbered labels. Option Strict Off lets this file use late
' binding and implicit narrowing conversions, and Option Explicit On still requires every variable
' to be declared.
Option Strict Off
Option Explicit On

Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports gsCom = Gslsn14Tools.CommonModule
Imports gCom = Gslsn14Tools.CommonModule
Imports gsPrn = Gslsn14Tools.PrintModule
Imports svCom = Gslsn14Tools.CommonModule

Partial Public Class Z01R04_1V
    Inherits GrapeCity.ActiveReports.SectionReport

#Region " Windows フォーム デザイナで生成されたコード "


    ''' <summary>
    ''' Every control field here is Private, so only members of Z01R04_1V can refer to it by name,
    ''' whichever Partial declaration they sit in. WithEvents lets those members attach handlers
    ''' with Handles clauses, so turning a field into a plain field breaks any such clause.
    ''' </summary>
    Private WithEvents LabelReportTitle As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Unlike the Label fields, a TextBox field can receive a value at run time, either from a
    ''' bound DataField or by assigning its Text.
    ''' </summary>
    Private WithEvents TextBoxKentouKasho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPutDateTime As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents LabelSubTitle1 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' A GroupHeader is a report section rather than a control. ActiveReports prints it at the
    ''' start of each group, and a new group begins whenever the value of its DataField changes. The
    ''' labels declared after it are ordinary fields, and nothing in this declaration ties them to
    ''' this section.
    ''' </summary>
    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    ''' <summary>
    ''' Label fields run in a non-sequential numeric order, for example 37 between 10 and 11. The
    ''' order of field declarations has no effect on where a control prints, because ActiveReports
    ''' places each control by its own Location.
    ''' </summary>
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label44 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The HFC family starts here. Entries 1 to 5 are declared together, and entry 6 follows later,
    ''' after Label45. Code that loops over the family by building the name from the number must
    ''' cover all six.
    ''' </summary>
    Private WithEvents TextBoxK_HFC_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HFC_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HFC_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HFC_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HFC_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' The HBC family, numbered 1 to 6, parallels HFC. Its sixth entry is likewise declared apart
    ''' from the first five.
    ''' </summary>
    Private WithEvents TextBoxK_HBC_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBC_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBC_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBC_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBC_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label49 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label55 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label61 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label45 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' These are the sixth members of the HFC and HBC families. They are split from entries 1 to 5
    ''' only by the order of declaration.
    ''' </summary>
    Private WithEvents TextBoxK_HFC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The HFT family has the same 1-to-6 shape as HFC. Its entries 1 to 5 are declared here and
    ''' its sixth at TextBoxK_HFT_6.
    ''' </summary>
    Private WithEvents TextBoxK_HFT_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HFT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HFT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HFT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HFT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' The HBT family, numbered 1 to 6, parallels HFT in the same way that HBC parallels HFC.
    ''' </summary>
    Private WithEvents TextBoxK_HBT_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label46 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' These are the sixth members of HFT and HBT. Together with the HFC and HBC sixth entries,
    ''' each of the four H families has exactly six members.
    ''' </summary>
    Private WithEvents TextBoxK_HFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label50 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The PF and PB families each begin here with entry 1. Entries 2 to 5 come after Labels 51 to
    ''' 54, and entry 6 comes after Label47.
    ''' </summary>
    Private WithEvents TextBoxK_PF_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PB_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label51 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label52 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label53 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label54 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' This is the middle block of the PF family. A rename must keep the _number suffix if any code
    ''' finds these controls by composing the name.
    ''' </summary>
    Private WithEvents TextBoxK_PF_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PF_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PF_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PF_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PB_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PB_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PB_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PB_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label47 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' These are the sixth members of PF and PB. With them, every TextBoxK_ family holds exactly
    ''' six text boxes.
    ''' </summary>
    Private WithEvents TextBoxK_PF_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PB_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Labels 56 to 60 close the declarations. Like the other labels, they hold fixed text in the
    ''' layout unless a member of the class assigns to them.
    ''' </summary>
    Private WithEvents Label56 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label57 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label58 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label59 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label60 As GrapeCity.ActiveReports.SectionReportModel.Label
#End Region
End Class
