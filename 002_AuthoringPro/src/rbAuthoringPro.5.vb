Option Strict Off

Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Tools.Ribbon
Imports office = Microsoft.Office.Core

Partial Public Class rbAuthoringPro

    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

#Region "Windows Form Designer generated code"

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rbAuthoringPro))
        Me.btnS1_T_Symbol11 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol12 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol13 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol14 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol15 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol16 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol17 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol18 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol19 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol20 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.bgrp3 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS1_T_Symbol21 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol22 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol23 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol24 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol25 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol26 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol27 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol28 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol29 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol30 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.bgrp4 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS1_T_Symbol31 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol32 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol33 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol34 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol35 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol36 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol37 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol38 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol39 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol40 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.bgrp5 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS1_T_Symbol41 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol42 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol43 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol44 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol45 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol46 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol47 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol48 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol49 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol50 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.bgrp6 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS1_T_Symbol51 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol52 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol53 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol54 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol55 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol56 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol57 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol58 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol59 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol60 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.bgrp7 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS1_T_Symbol61 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol62 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol63 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol64 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol65 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol66 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol67 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol68 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol69 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol70 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.bgrp8 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS1_T_Symbol71 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol72 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol73 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol74 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol75 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol76 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol77 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol78 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol79 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol80 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.bgrp9 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS1_T_Symbol81 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol82 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol83 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol84 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol85 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol86 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol87 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol88 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol89 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS1_T_Symbol90 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.grpSymbols2 = New Microsoft.Office.Tools.Ribbon.RibbonGroup
        Me.bgrp10 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS2_T_Symbol1 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol2 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol3 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol4 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol5 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol6 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol7 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol8 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol9 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol10 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.bgrp11 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS2_T_Symbol11 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol12 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol13 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol14 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol15 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol16 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol17 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol18 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol19 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol20 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.bgrp12 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS2_T_Symbol21 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol22 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol23 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol24 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol25 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol26 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol27 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol28 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol29 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol30 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.bgrp13 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS2_T_Symbol31 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol32 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol33 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol34 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol35 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol36 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol37 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol38 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol39 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol40 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.bgrp14 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS2_T_Symbol41 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol42 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol43 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol44 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol45 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol46 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol47 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol48 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol49 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol50 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.bgrp15 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS2_T_Symbol51 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol52 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol53 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol54 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol55 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol56 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol57 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol58 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol59 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol60 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.bgrp16 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS2_T_Symbol61 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol62 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol63 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol64 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol65 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol66 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol67 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol68 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol69 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol70 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.bgrp17 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS2_T_Symbol71 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol72 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol73 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol74 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol75 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol76 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol77 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol78 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol79 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol80 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.bgrp18 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS2_T_Symbol81 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol82 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol83 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol84 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol85 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol86 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol87 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol88 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol89 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS2_T_Symbol90 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.grpSymbols3 = New Microsoft.Office.Tools.Ribbon.RibbonGroup
        Me.ButtonGroup25 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS3_T_Symbol1 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol2 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol3 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol4 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol5 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol6 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol7 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol8 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol9 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol10 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup26 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS3_T_Symbol11 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol12 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol13 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol14 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol15 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol16 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol17 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol18 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol19 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol20 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup27 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS3_T_Symbol21 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol22 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol23 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol24 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol25 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol26 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol27 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol28 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol29 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol30 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup28 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS3_T_Symbol31 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol32 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol33 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol34 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol35 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol36 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol37 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol38 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol39 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol40 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup29 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS3_T_Symbol41 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol42 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol43 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol44 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol45 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol46 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol47 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol48 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol49 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol50 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup30 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS3_T_Symbol51 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol52 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol53 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol54 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol55 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol56 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol57 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol58 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol59 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol60 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup31 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS3_T_Symbol61 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol62 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol63 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol64 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol65 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol66 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol67 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol68 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol69 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol70 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup32 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS3_T_Symbol71 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol72 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol73 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol74 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol75 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol76 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol77 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol78 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol79 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol80 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup33 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS3_T_Symbol81 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol82 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol83 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol84 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol85 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol86 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol87 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol88 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol89 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS3_T_Symbol90 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.grpSymbols4 = New Microsoft.Office.Tools.Ribbon.RibbonGroup
        Me.ButtonGroup34 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS4_T_Symbol1 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol2 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol3 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol4 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol5 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol6 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol7 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol8 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol9 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol10 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup35 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS4_T_Symbol11 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol12 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol13 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol14 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol15 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol16 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol17 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol18 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol19 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol20 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup36 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS4_T_Symbol21 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol22 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol23 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol24 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol25 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol26 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol27 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol28 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol29 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol30 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup37 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS4_T_Symbol31 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol32 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol33 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol34 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol35 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol36 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol37 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol38 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol39 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol40 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup38 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS4_T_Symbol41 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol42 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol43 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol44 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol45 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol46 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol47 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol48 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol49 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol50 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup39 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS4_T_Symbol51 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol52 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol53 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol54 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol55 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol56 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol57 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol58 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol59 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol60 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup40 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS4_T_Symbol61 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol62 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol63 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol64 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol65 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol66 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol67 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol68 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol69 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol70 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup41 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS4_T_Symbol71 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol72 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol73 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol74 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol75 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol76 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol77 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol78 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol79 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol80 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup42 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS4_T_Symbol81 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol82 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol83 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol84 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol85 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol86 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol87 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol88 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol89 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS4_T_Symbol90 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.grpSymbols5 = New Microsoft.Office.Tools.Ribbon.RibbonGroup
        Me.ButtonGroup43 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS5_T_Symbol1 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol2 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol3 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol4 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol5 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol6 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol7 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol8 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol9 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol10 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup44 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS5_T_Symbol11 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol12 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol13 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol14 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol15 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol16 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol17 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol18 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol19 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol20 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup45 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS5_T_Symbol21 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol22 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol23 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol24 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol25 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol26 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol27 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol28 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol29 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol30 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup46 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS5_T_Symbol31 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol32 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol33 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol34 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol35 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol36 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol37 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol38 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol39 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol40 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup47 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS5_T_Symbol41 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol42 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol43 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol44 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol45 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol46 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol47 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol48 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol49 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol50 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup48 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS5_T_Symbol51 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol52 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol53 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol54 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol55 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol56 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol57 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol58 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol59 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol60 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup49 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS5_T_Symbol61 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol62 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol63 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol64 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol65 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol66 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol67 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol68 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol69 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol70 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup50 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS5_T_Symbol71 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol72 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol73 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol74 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol75 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol76 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol77 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol78 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol79 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol80 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.ButtonGroup51 = New Microsoft.Office.Tools.Ribbon.RibbonButtonGroup
        Me.btnS5_T_Symbol81 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol82 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol83 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol84 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol85 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol86 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol87 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol88 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol89 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnS5_T_Symbol90 = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.btnExternalReference = New Microsoft.Office.Tools.Ribbon.RibbonButton
        Me.Tab1.SuspendLayout()
        Me.tabAuthoringPro.SuspendLayout()
        Me.tgrpHeading.SuspendLayout()
        Me.bxHeadings.SuspendLayout()
        Me.bgrpHeadingStyle.SuspendLayout()
        Me.Box1.SuspendLayout()
        Me.bgrpFigureHeadingStyle.SuspendLayout()
        Me.bgrpTableHeadingStyle.SuspendLayout()
        Me.bgrpAppendixHeadingStyle.SuspendLayout()
        Me.bgrpEtcHeadingStyle.SuspendLayout()
        Me.tgrpBody.SuspendLayout()
        Me.bxBody.SuspendLayout()
        Me.Box2.SuspendLayout()
        Me.bgrpBodyStyle.SuspendLayout()
        Me.bgrpTableStyle.SuspendLayout()
        Me.bgrpLegendStyle.SuspendLayout()
        Me.Box3.SuspendLayout()
        Me.bgrpEtcBodyStyle1.SuspendLayout()
        Me.Box4.SuspendLayout()
        Me.bgrpEtcBodyStyle2.SuspendLayout()
        Me.tgrpBullet.SuspendLayout()
        Me.Box7.SuspendLayout()
        Me.bgrpParagraphNumberStyle.SuspendLayout()
        Me.Box6.SuspendLayout()
        Me.bgrpBulletStyle.SuspendLayout()
        Me.Box5.SuspendLayout()
        Me.bgrpReference.SuspendLayout()
        Me.tgrpUtility.SuspendLayout()
        Me.bxUtility.SuspendLayout()
        Me.Box10.SuspendLayout()
        Me.bgrpHeaderFooter.SuspendLayout()
        Me.bgrpPageBreak.SuspendLayout()
        Me.bgrpRotatePage.SuspendLayout()
        Me.Box8.SuspendLayout()
        Me.bgrpPageSetup.SuspendLayout()
        Me.bgrpInsertPasteChart.SuspendLayout()
        Me.bgrpCrossReference.SuspendLayout()
        Me.Box9.SuspendLayout()
        Me.bgrpTOC.SuspendLayout()
        Me.bgrpCover.SuspendLayout()
        Me.bgrpHeadingSetting.SuspendLayout()
        Me.tgrpSymbol.SuspendLayout()
        Me.tgrpCustom.SuspendLayout()
        Me.bxStyle.SuspendLayout()
        Me.Box11.SuspendLayout()
        Me.bgrpCustom1.SuspendLayout()
        Me.Box12.SuspendLayout()
        Me.bgrpCustom2.SuspendLayout()
        Me.Box13.SuspendLayout()
        Me.bgrpCustom3.SuspendLayout()
        Me.Box14.SuspendLayout()
        Me.bgrpCustom4.SuspendLayout()
        Me.Box15.SuspendLayout()
        Me.bgrpCustom5.SuspendLayout()
        Me.Box16.SuspendLayout()
        Me.bgrpCustom6.SuspendLayout()
        Me.tgrpChecker.SuspendLayout()
        Me.tabSymbolUnit.SuspendLayout()
        Me.grpSymbols1.SuspendLayout()
        Me.bgrp1.SuspendLayout()
        Me.bgrp2.SuspendLayout()
        Me.bgrp3.SuspendLayout()
        Me.bgrp4.SuspendLayout()
        Me.bgrp5.SuspendLayout()
        Me.bgrp6.SuspendLayout()
        Me.bgrp7.SuspendLayout()
        Me.bgrp8.SuspendLayout()
        Me.bgrp9.SuspendLayout()
        Me.grpSymbols2.SuspendLayout()
        Me.bgrp10.SuspendLayout()
        Me.bgrp11.SuspendLayout()
        Me.bgrp12.SuspendLayout()
        Me.bgrp13.SuspendLayout()
        Me.bgrp14.SuspendLayout()
        Me.bgrp15.SuspendLayout()
        Me.bgrp16.SuspendLayout()
        Me.bgrp17.SuspendLayout()
        Me.bgrp18.SuspendLayout()
        Me.grpSymbols3.SuspendLayout()
        Me.ButtonGroup25.SuspendLayout()
        Me.ButtonGroup26.SuspendLayout()
        Me.ButtonGroup27.SuspendLayout()
        Me.ButtonGroup28.SuspendLayout()
        Me.ButtonGroup29.SuspendLayout()
        Me.ButtonGroup30.SuspendLayout()
        Me.ButtonGroup31.SuspendLayout()
        Me.ButtonGroup32.SuspendLayout()
        Me.ButtonGroup33.SuspendLayout()
        Me.grpSymbols4.SuspendLayout()
        Me.ButtonGroup34.SuspendLayout()
        Me.ButtonGroup35.SuspendLayout()
        Me.ButtonGroup36.SuspendLayout()
        Me.ButtonGroup37.SuspendLayout()
        Me.ButtonGroup38.SuspendLayout()
        Me.ButtonGroup39.SuspendLayout()
        Me.ButtonGroup40.SuspendLayout()
        Me.ButtonGroup41.SuspendLayout()
        Me.ButtonGroup42.SuspendLayout()
        Me.grpSymbols5.SuspendLayout()
        Me.ButtonGroup43.SuspendLayout()
        Me.ButtonGroup44.SuspendLayout()
        Me.ButtonGroup45.SuspendLayout()
        Me.ButtonGroup46.SuspendLayout()
        Me.ButtonGroup47.SuspendLayout()
        Me.ButtonGroup48.SuspendLayout()
        Me.ButtonGroup49.SuspendLayout()
        Me.ButtonGroup50.SuspendLayout()
        Me.ButtonGroup51.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab1
        '
        Me.Tab1.ControlId.ControlIdType = Microsoft.Office.Tools.Ribbon.RibbonControlIdType.Office
        resources.ApplyResources(Me.Tab1, "Tab1")
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Tag = Nothing
        '
        'tabAuthoringPro
        '
        Me.tabAuthoringPro.Groups.Add(Me.tgrpHeading)
        Me.tabAuthoringPro.Groups.Add(Me.tgrpBody)
        Me.tabAuthoringPro.Groups.Add(Me.tgrpBullet)
        Me.tabAuthoringPro.Groups.Add(Me.tgrpUtility)
        Me.tabAuthoringPro.Groups.Add(Me.tgrpSymbol)
        Me.tabAuthoringPro.Groups.Add(Me.tgrpCustom)
        Me.tabAuthoringPro.Groups.Add(Me.tgrpChecker)
        resources.ApplyResources(Me.tabAuthoringPro, "tabAuthoringPro")
        Me.tabAuthoringPro.Name = "tabAuthoringPro"
        Me.tabAuthoringPro.Tag = Nothing
        '
        'tgrpHeading
        '
        Me.tgrpHeading.Items.Add(Me.bxHeadings)
        Me.tgrpHeading.Items.Add(Me.Box1)
        Me.tgrpHeading.Items.Add(Me.bgrpEtcHeadingStyle)
        resources.ApplyResources(Me.tgrpHeading, "tgrpHeading")
        Me.tgrpHeading.Name = "tgrpHeading"
        Me.tgrpHeading.Tag = Nothing
        '
        'bxHeadings
        '
        Me.bxHeadings.Items.Add(Me.bgrpHeadingStyle)
        Me.bxHeadings.Name = "bxHeadings"
        Me.bxHeadings.Tag = Nothing
        '
        'bgrpHeadingStyle
        '
        Me.bgrpHeadingStyle.Items.Add(Me.btnHeading1)
        Me.bgrpHeadingStyle.Items.Add(Me.btnHeading2)
        Me.bgrpHeadingStyle.Items.Add(Me.btnHeading3)
        Me.bgrpHeadingStyle.Items.Add(Me.btnHeading4)
        Me.bgrpHeadingStyle.Items.Add(Me.btnHeading5)
        Me.bgrpHeadingStyle.Items.Add(Me.btnHeading6)
        Me.bgrpHeadingStyle.Items.Add(Me.btnHeading7)
    End Sub

#End Region

End Class
