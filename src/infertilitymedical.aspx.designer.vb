Option Strict On
Option Explicit On


Partial Public Class EMR_InfertilityMedical

    '''<summary>
    '''ScriptManager1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager

    '''<summary>
    '''divLoadMessage control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divLoadMessage As Global.System.Web.UI.UpdateProgress

    '''<summary>
    '''btnload control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnload As Global.System.Web.UI.HtmlControls.HtmlInputButton

    '''<summary>
    '''hdnchanged control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnchanged As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnnew control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnnew As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnopnkey control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnopnkey As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txthusname control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txthusname As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txthusoccupation control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txthusoccupation As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txthusqalification control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txthusqalification As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txthusage control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txthusage As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''divhus control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divhus As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''txtwifename control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtwifename As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtwifeoccupation control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtwifeoccupation As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtwifequalification control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtwifequalification As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtwifeage control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtwifeage As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''divwife control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divwife As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''rbprimary control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbprimary As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton

    '''<summary>
    '''rbsecondary control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbsecondary As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton

    '''<summary>
    '''txtmforyear control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtmforyear As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtmformonth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtmformonth As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txttforyear control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txttforyear As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txttformonth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txttformonth As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtlmp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtlmp As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp1spconception control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp1spconception As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p1spontconception control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p1spontconception As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp1treated control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp1treated As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p1treated control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p1treated As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp1upt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp1upt As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p1upt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p1upt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp1scan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp1scan As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p1selscan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p1selscan As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''hdnp1dandc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp1dandc As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p1dandc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p1dandc As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp1birth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp1birth As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p1livebirth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p1livebirth As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp1sex control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp1sex As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p1sex control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p1sex As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp1age control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp1age As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''selp1age control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selp1age As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''hdnp2spconception control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp2spconception As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p2spontconception control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p2spontconception As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp2treated control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp2treated As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p2treated control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p2treated As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp2upt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp2upt As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p2upt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p2upt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp2scan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp2scan As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p2selscan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p2selscan As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''hdnp2dandc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp2dandc As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p2dandc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p2dandc As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp2birth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp2birth As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p2livebirth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p2livebirth As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp2sex control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp2sex As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p2sex control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p2sex As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp2age control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp2age As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''selp2age control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selp2age As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''hdnp3spconception control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp3spconception As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p3spontconception control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p3spontconception As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp3treated control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp3treated As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p3treated control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p3treated As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp3upt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp3upt As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p3upt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p3upt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp3scan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp3scan As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p3selscan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p3selscan As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''hdnp3dandc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp3dandc As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p3dandc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p3dandc As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp3birth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp3birth As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p3livebirth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p3livebirth As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp3sex control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp3sex As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p3sex control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p3sex As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp3age control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp3age As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''selp3age control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selp3age As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''hdnp4spconception control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp4spconception As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p4spontconception control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p4spontconception As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp4treated control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp4treated As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p4treated control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p4treated As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp4upt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp4upt As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p4upt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p4upt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp4scan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp4scan As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p4selscan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p4selscan As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''hdnp4dandc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp4dandc As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p4dandc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p4dandc As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp4birth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp4birth As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p4livebirth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p4livebirth As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp4sex control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp4sex As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p4sex control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p4sex As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp4age control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp4age As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''selp4age control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selp4age As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''hdnp5spconception control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp5spconception As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p5spontconception control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p5spontconception As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp5treated control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp5treated As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p5treated control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p5treated As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp5upt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp5upt As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p5upt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p5upt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp5scan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp5scan As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p5selscan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p5selscan As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''hdnp5dandc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp5dandc As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p5dandc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p5dandc As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp5birth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp5birth As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p5livebirth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p5livebirth As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp5sex control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp5sex As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p5sex control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p5sex As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp5age control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp5age As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''selp5age control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selp5age As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''hdnp6spconception control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp6spconception As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p6spontconception control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p6spontconception As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp6treated control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp6treated As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p6treated control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p6treated As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp6upt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp6upt As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p6upt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p6upt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp6scan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp6scan As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p6selscan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p6selscan As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''hdnp6dandc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp6dandc As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p6dandc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p6dandc As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp6birth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp6birth As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p6livebirth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p6livebirth As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp6sex control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp6sex As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''p6sex control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents p6sex As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnp6age control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnp6age As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''selp6age control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents selp6age As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''lblpressure control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblpressure As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''rbpressure control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbpressure As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtpressure control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtpressure As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''lblDM control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblDM As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''chkdm control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkdm As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtdm control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtdm As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''lbltb control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lbltb As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''chktb control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chktb As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txttb control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txttb As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''lblthyroid control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblthyroid As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''chkthyroid control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkthyroid As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtthyroid control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtthyroid As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''chkill control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkill As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtotherillness control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtotherillness As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''rbpain1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbpain1 As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton

    '''<summary>
    '''lblpain1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblpain1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''rbpain2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbpain2 As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton

    '''<summary>
    '''rbpain3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbpain3 As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton

    '''<summary>
    '''rbpain4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbpain4 As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton

    '''<summary>
    '''rbpain5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbpain5 As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton

    '''<summary>
    '''rbclot1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbclot1 As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton

    '''<summary>
    '''lblclot1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblclot1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''rbclot2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbclot2 As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton

    '''<summary>
    '''rbclot3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbclot3 As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton

    '''<summary>
    '''rbclot4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rbclot4 As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton

    '''<summary>
    '''UpdatePanel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UpdatePanel1 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''btnPrint control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnPrint As Global.System.Web.UI.HtmlControls.HtmlButton

    '''<summary>
    '''btSave control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btSave As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''formparticulatereporting control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents formparticulatereporting As Global.System.Web.UI.HtmlControls.HtmlForm
End Class
