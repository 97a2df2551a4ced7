// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.MellaRa;

namespace C1.Win.MellaRa
{
	partial class ThemeImages
	{
		internal static System.Drawing.Image ea(C1.Win.MellaRa.ColoredButton buttonColor, C1.Win.MellaRa.AppButtonState normal) { return default(System.Drawing.Image); }
		internal static C1.Win.MellaRa.ThemeImages Get(C1.Win.MellaRa.VisualStyle vs) { return default(C1.Win.MellaRa.ThemeImages); }
		internal System.Drawing.Image GetHeaderAreaImage(C1.Win.MellaRa.RibbonTabColor tabColor) { return default(System.Drawing.Image); }
		internal System.Drawing.Image GetImage(object a0) { return default(System.Drawing.Image); }
		internal System.Drawing.Image GetImage(object part10, object a1) { return default(System.Drawing.Image); }
		internal System.Drawing.Image GetCaptionImage() { return default(System.Drawing.Image); }
		internal System.Drawing.Image GetCaptionTabImage() { return default(System.Drawing.Image); }
		internal System.Drawing.Image GetContentAreaImage(C1.Win.MellaRa.RibbonTabColor tabColor) { return default(System.Drawing.Image); }
		internal System.Drawing.Image GetTabBottomImage(C1.Win.MellaRa.RibbonTabColor tabColor) { return default(System.Drawing.Image); }
		internal static System.Drawing.Image GetQatBackground(C1.Win.MellaRa.QatStyle qatStyle, object appButtonQatBackground, bool useLightImages) { return default(System.Drawing.Image); }
		internal static C1.Win.MellaRa.ThemeImages l(C1.Win.MellaRa.VisualStyle visualStyle) { return default(C1.Win.MellaRa.ThemeImages); }
		internal System.Drawing.Image n(object a0) { return default(System.Drawing.Image); }
		internal System.Drawing.Image m(object part10, object part35) { return default(System.Drawing.Image); }
		internal static C1.Win.MellaRa.ThemeImages GetThemeImages(C1.Win.MellaRa.VisualStyle visualStyle) { return default(C1.Win.MellaRa.ThemeImages); }
		internal System.Drawing.Image GetContextTabGroup(C1.Win.MellaRa.RibbonTabColor a0) { return default(System.Drawing.Image); }
		internal static C1.Win.MellaRa.ThemeImages Instance(C1.Win.MellaRa.VisualStyle visualStyle) { return default(C1.Win.MellaRa.ThemeImages); }
		internal System.Drawing.Image GetTabGroupImage(C1.Win.MellaRa.RibbonTabColor a0) { return default(System.Drawing.Image); }
		internal static System.Drawing.Image GetQatImage(C1.Win.MellaRa.QatStyle qatStyle, object qatBackground, bool useLightImages) { return default(System.Drawing.Image); }
		internal static C1.Win.MellaRa.ThemeImages GetImages(C1.Win.MellaRa.VisualStyle visualStyle) { return default(C1.Win.MellaRa.ThemeImages); }
		internal System.Drawing.Image GetLeftImage() { return default(System.Drawing.Image); }
		internal System.Drawing.Image GetRightImage() { return default(System.Drawing.Image); }
		internal static C1.Win.MellaRa.ThemeImages FromVisualStyle(C1.Win.MellaRa.VisualStyle visualStyle) { return default(C1.Win.MellaRa.ThemeImages); }
		internal System.Drawing.Image GetCollapsedGroupImage(C1.Win.MellaRa.RibbonTabColor tabColor, object hot) { return default(System.Drawing.Image); }
		internal System.Drawing.Image db(C1.Win.MellaRa.RibbonTabColor rt, object hot) { return default(System.Drawing.Image); }
		internal static C1.Win.MellaRa.ThemeImages Cache(C1.Win.MellaRa.VisualStyle visualStyle) { return default(C1.Win.MellaRa.ThemeImages); }
		internal System.Drawing.Image GetPopupTop(C1.Win.MellaRa.RibbonTabColor tabColor) { return default(System.Drawing.Image); }
		internal static C1.Win.MellaRa.ThemeImages GetTheme(C1.Win.MellaRa.VisualStyle visualStyle) { return default(C1.Win.MellaRa.ThemeImages); }
		internal System.Drawing.Image GetExpandedGroupCenterFillImage(C1.Win.MellaRa.RibbonTabColor tc, object hot) { return default(System.Drawing.Image); }
		internal System.Drawing.Image GetExpandedGroupCaptionFillImage(C1.Win.MellaRa.RibbonTabColor tc, object hot) { return default(System.Drawing.Image); }
		internal System.Drawing.Image ck(C1.Win.MellaRa.ButtonState hot) { return default(System.Drawing.Image); }
		internal System.Drawing.Image be(C1.Win.MellaRa.ButtonState hot) { return default(System.Drawing.Image); }
		internal System.Drawing.Image cl(object pressed) { return default(System.Drawing.Image); }
		internal System.Drawing.Image cm(object pressed) { return default(System.Drawing.Image); }
		internal System.Drawing.Image dv(object position, object hot) { return default(System.Drawing.Image); }
		internal System.Drawing.Image bc(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image z(int a0) { return default(System.Drawing.Image); }
		internal System.Drawing.Image bh() { return default(System.Drawing.Image); }
		internal System.Drawing.Image bf(object lightHot) { return default(System.Drawing.Image); }
		internal System.Drawing.Image bg(object lightHot) { return default(System.Drawing.Image); }
		internal System.Drawing.Image cn() { return default(System.Drawing.Image); }
		internal System.Drawing.Image dy(object a0, object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image dw(object position, object lightHot) { return default(System.Drawing.Image); }
		internal System.Drawing.Image bj(object close) { return default(System.Drawing.Image); }
		internal System.Drawing.Image al(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image cc(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image ce(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image cd(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image ad() { return default(System.Drawing.Image); }
		internal System.Drawing.Image ab(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image ac(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image af(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image ag(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image dh(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image cq(object upHot) { return default(System.Drawing.Image); }
		internal System.Drawing.Image bd(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image w(C1.Win.MellaRa.AppButtonState normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image bw(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image bv(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image ba(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image bu() { return default(System.Drawing.Image); }
		internal System.Drawing.Image dc(C1.Win.MellaRa.RibbonTabColor a0) { return default(System.Drawing.Image); }
		internal System.Drawing.Image dg(C1.Win.MellaRa.RibbonTabColor a0) { return default(System.Drawing.Image); }
		internal System.Drawing.Image de(C1.Win.MellaRa.RibbonTabColor a0) { return default(System.Drawing.Image); }
		internal System.Drawing.Image az() { return default(System.Drawing.Image); }
		internal System.Drawing.Image cp(object upNormal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image am(C1.Win.MellaRa.RibbonTabColor a0, object hot) { return default(System.Drawing.Image); }
		internal System.Drawing.Image ax(C1.Win.MellaRa.RibbonTabColor a0, object hot) { return default(System.Drawing.Image); }
		internal System.Drawing.Image ak(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image aa(C1.Win.MellaRa.RibbonTabColor a0, object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image ay() { return default(System.Drawing.Image); }
		internal System.Drawing.Image dx(object position, object hot) { return default(System.Drawing.Image); }
		internal System.Drawing.Image dj() { return default(System.Drawing.Image); }
		internal System.Drawing.Image di() { return default(System.Drawing.Image); }
		internal System.Drawing.Image cz() { return default(System.Drawing.Image); }
		internal System.Drawing.Image cy() { return default(System.Drawing.Image); }
		internal System.Drawing.Image cu() { return default(System.Drawing.Image); }
		internal System.Drawing.Image cw() { return default(System.Drawing.Image); }
		internal System.Drawing.Image by() { return default(System.Drawing.Image); }
		internal System.Drawing.Image ai(object disabled) { return default(System.Drawing.Image); }
		internal System.Drawing.Image da(object disabled) { return default(System.Drawing.Image); }
		internal System.Drawing.Image bq() { return default(System.Drawing.Image); }
		internal System.Drawing.Image bp(object bottom) { return default(System.Drawing.Image); }
		internal System.Drawing.Image br() { return default(System.Drawing.Image); }
		internal System.Drawing.Image bn() { return default(System.Drawing.Image); }
		internal System.Drawing.Image bl() { return default(System.Drawing.Image); }
		internal System.Drawing.Image cb(object upDisabled) { return default(System.Drawing.Image); }
		internal System.Drawing.Image cf(object pressed) { return default(System.Drawing.Image); }
		internal System.Drawing.Image ct(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image cr(object nearNormal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image cs(object nearNormal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image bx() { return default(System.Drawing.Image); }
		internal System.Drawing.Image u() { return default(System.Drawing.Image); }
		internal System.Drawing.Image p() { return default(System.Drawing.Image); }
		internal System.Drawing.Image x() { return default(System.Drawing.Image); }
		internal System.Drawing.Image o(object leftBorder) { return default(System.Drawing.Image); }
		internal System.Drawing.Image s() { return default(System.Drawing.Image); }
		internal static System.Drawing.Color b(C1.Win.MellaRa.ThemeBrushColor appMenuLeftPane) { return default(System.Drawing.Color); }
		internal static System.Drawing.Color c(C1.Win.MellaRa.ThemeBrushColor appMenuLeftPane) { return default(System.Drawing.Color); }
		internal static System.Drawing.Color d(C1.Win.MellaRa.ThemeBrushColor appMenuLeftPane) { return default(System.Drawing.Color); }
		internal System.Drawing.Image q(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image t() { return default(System.Drawing.Image); }
		internal System.Drawing.Image cg(object prevNormal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image cj() { return default(System.Drawing.Image); }
		internal System.Drawing.Image ch(object bottomNormal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image bs() { return default(System.Drawing.Image); }
		internal System.Drawing.Image bt(object disabled) { return default(System.Drawing.Image); }
		internal System.Drawing.Image ao(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image bi(object hot) { return default(System.Drawing.Image); }
		internal System.Drawing.Image av(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image aq(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image ar(object normal) { return default(System.Drawing.Image); }
		internal System.Drawing.Image @as(object bottom) { return default(System.Drawing.Image); }
		internal System.Drawing.Image au(object bottom) { return default(System.Drawing.Image); }
		internal System.Drawing.Image aj(object focused) { return default(System.Drawing.Image); }
		internal System.Drawing.Image y() { return default(System.Drawing.Image); }
		internal System.Drawing.Image bo(object prev) { return default(System.Drawing.Image); }
		internal System.Drawing.Image du(object prev) { return default(System.Drawing.Image); }
		internal System.Drawing.Image aw() { return default(System.Drawing.Image); }
		internal System.Drawing.Image ci() { return default(System.Drawing.Image); }
		internal System.Drawing.Image ae() { return default(System.Drawing.Image); }
		internal System.Drawing.Image at() { return default(System.Drawing.Image); }
		internal System.Drawing.Image bm() { return default(System.Drawing.Image); }
		internal static System.Drawing.Color GetThemeColor(C1.Win.MellaRa.ThemeBrushColor parentFormText) { return default(System.Drawing.Color); }
		internal static System.Drawing.Color GetThemeColor2(C1.Win.MellaRa.ThemeBrushColor parentFormText) { return default(System.Drawing.Color); }
		internal static System.Drawing.Color GetThemeColor3(C1.Win.MellaRa.ThemeBrushColor parentFormText) { return default(System.Drawing.Color); }
		internal static C1.Win.MellaRa.ThemeImages ForVisualStyle(C1.Win.MellaRa.VisualStyle a0) { return default(C1.Win.MellaRa.ThemeImages); }
	}
}
