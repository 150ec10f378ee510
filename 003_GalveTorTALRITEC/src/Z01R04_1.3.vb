Partial Public Class Z01R04_1
    Inherits GrapeCity.ActiveReports.SectionReport

#Region " PrivateVar "
    ''' <summary>
    ''' WithEvents lets methods in any part of this partial class handle these controls' events
    ''' through a Handles clause. Assigning another control to one of these fields moves those
    ''' handlers to the new control, away from the old one.
    ''' </summary>
    Private WithEvents TextBoxAV_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' The AV group begins at index 3. No TextBoxAV_1 or TextBoxAV_2 field is declared here, so
    ''' code that walks the AV fields by index has to start at 3.
    ''' </summary>
    Private WithEvents TextBoxAV_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAV_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' Each group below pairs a prefix with the indexes _1 to _5. Keep any new group to the same
    ''' pattern so each index lines up with the others.
    ''' </summary>
    Private WithEvents TextBoxHFC_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Each field holds Nothing until a control is assigned to it. Reading a member such as Text
    ''' through one of these fields before that assignment raises a NullReferenceException.
    ''' </summary>
    Private WithEvents TextBoxHFC_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHFC_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHFC_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHFC_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' Renaming any of these fields means changing every Handles clause and every reference that
    ''' uses the old name elsewhere in the class, or the class will not compile.
    ''' </summary>
    Private WithEvents TextBoxHFT_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHFT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHFT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHFT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHFT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' The fields are Private, so only code inside Z01R04_1, in any of its partial parts, can read
    ''' or replace these controls. Other classes have to go through members of the report itself.
    ''' </summary>
    Private WithEvents TextBoxHBC_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHBC_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHBC_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHBC_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHBC_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' Declaring a control field does not put it on the report. A TextBox only draws once it is in
    ''' the Controls collection of one of the report's sections.
    ''' </summary>
    Private WithEvents TextBoxHBT_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHBT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHBT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHBT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHBT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' Unlike the PB group, the PF group has no K_ counterpart. Changing its index range touches
    ''' only these five fields.
    ''' </summary>
    Private WithEvents TextBoxPF_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPF_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPF_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPF_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPF_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' VFU and VFD also have no K_ partner, like HFC, HFT and PF. Only the groups HBC, HBT, PB, VBU
    ''' and VBD have a second K_ copy.
    ''' </summary>
    Private WithEvents TextBoxVFU_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFU_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFU_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFU_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFU_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    Private WithEvents TextBoxVFD_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFD_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFD_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFD_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFD_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    Private WithEvents TextBoxVBU_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBU_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBU_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBU_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBU_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    Private WithEvents TextBoxVBD_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBD_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBD_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBD_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBD_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' TextBoxBikou and TextBoxDummy1 have no index suffix, so they fall outside the _1 to _5 rule.
    ''' A loop over indexed names never reaches them.
    ''' </summary>
    Private WithEvents TextBoxBikou As GrapeCity.ActiveReports.SectionReportModel.TextBox

    Private WithEvents TextBoxDummy1 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' A group header and footer form one group section in a section report, so add or remove these
    ''' two together.
    ''' </summary>
    Private WithEvents GroupHeader2 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    ''' <summary>
    ''' A handler for a section event such as Format can name either of these fields in a Handles
    ''' clause only because both are declared WithEvents. Dropping WithEvents breaks every such
    ''' clause.
    ''' </summary>
    Private WithEvents GroupFooter2 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    ''' <summary>
    ''' Line1 is a drawn line control. It has no Text or DataField to set, unlike the TextBox
    ''' fields.
    ''' </summary>
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Label38 to Label40, like Label41, Label42 and Label22 further down, show fixed text through
    ''' their Text property. They take no DataField binding, unlike the TextBox fields.
    ''' </summary>
    Private WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label

    ''' <summary>
    ''' The K_ prefixes repeat the suffixes of the HBC, HBT, PB, VBU and VBD groups with the same
    ''' indexes. When an index is added or dropped on one side, change the matching group too.
    ''' </summary>
    Private WithEvents TextBoxK_HBC_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Each K_ field is a separate variable from its unprefixed partner, so assigning or changing
    ''' one field does not touch the other. Code that fills one side has to fill the other itself.
    ''' </summary>
    Private WithEvents TextBoxK_HBC_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBC_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBC_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBC_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    Private WithEvents TextBoxK_HBT_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' The unprefixed PB fields that match this group are declared further down, after Label41 and
    ''' Label42, rather than next to the other unprefixed groups. Look there when keeping indexes in
    ''' step.
    ''' </summary>
    Private WithEvents TextBoxK_PB_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PB_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PB_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PB_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PB_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    Private WithEvents TextBoxK_VBU_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBU_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBU_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBU_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBU_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' This is the last K_ group. Its five fields end the run that starts at TextBoxK_HBC_1.
    ''' </summary>
    Private WithEvents TextBoxK_VBD_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBD_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBD_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBD_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBD_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' Label41 and Label42 sit between the K_ groups and the PB group but belong to neither indexed
    ''' run.
    ''' </summary>
    Private WithEvents Label41 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label42 As GrapeCity.ActiveReports.SectionReportModel.Label

    ''' <summary>
    ''' These PB fields share their suffixes with the K_PB group above, index for index.
    ''' </summary>
    Private WithEvents TextBoxPB_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' The PB group keeps the same _1 to _5 range as K_PB, so adding TextBoxPB_6 would also need
    ''' TextBoxK_PB_6 to keep the two groups aligned.
    ''' </summary>
    Private WithEvents TextBoxPB_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPB_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPB_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPB_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' LabelSubTitle1 and Label22 are single labels with no index suffix, so they stand outside
    ''' every group rule above.
    ''' </summary>
    Private WithEvents LabelSubTitle1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label

    ''' <summary>
    ''' Only index 6 is declared for these two prefixes, unlike the _1 to _5 groups.
    ''' </summary>
    Private WithEvents TextBoxAH_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' TextBoxAH_6 and TextBoxAP_6 are the only fields at index 6. A loop over _1 to _5 never
    ''' reaches them, and a loop that goes on to 6 finds no index-6 partner in any other group.
    ''' </summary>
    Private WithEvents TextBoxAP_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
#End Region
End Class
