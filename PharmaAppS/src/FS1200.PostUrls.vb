' Declares, within this partial form class, the relative API routes under AC1000 and two
' form-level fields shared by its members.
Option Explicit On
Imports GrapeCity.Win.Editors
Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibUtility.Utility
Imports PharmaLibUtility.ApiPoster

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FS1200
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The query string fixes bBefDelete to False inside the constant itself, so every post through
    ''' this route sends that value.
    ''' </summary>
    Private Const m_strCstApiUrlPostFuku1 As String = "AC1000/PostFukuyaku1InfData?bBefDelete=False"
    ''' <summary>
    ''' Differs from the contact route below only by its DomesticOnly suffix.
    ''' </summary>
    Private Const m_strCstApiUrlPostContactDomesticOnly As String = "AC1000/PostFukuyakuContactDomesticOnly"
    Private Const m_strCstApiUrlPostContact As String = "AC1000/PostFukuyakuContact"
    Private Const m_strCstApiUrlPostComment As String = "AC1000/PostFukuyakuComment"

    Private m_strTaisyoMonth As String
    Private m_bIsSyokika As Boolean


End Class
