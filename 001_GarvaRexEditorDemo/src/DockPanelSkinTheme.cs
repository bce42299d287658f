using WeifenLuo.WinFormsUI.Docking;

namespace GarvaRex.EditorDemo
{
    /// <summary>
    /// The dock panel's theme with the designer's skin: the panel shows content only under a theme
    /// whose factories are set, so every factory is taken over from the theme the panel had.
    /// </summary>
    public class DockPanelSkinTheme : ThemeBase
    {
        public DockPanelSkinTheme(DockPanelSkin skin, ThemeBase theme)
        {
            Skin = skin;
            Extender.AutoHideStripFactory = theme.Extender.AutoHideStripFactory;
            Extender.AutoHideWindowFactory = theme.Extender.AutoHideWindowFactory;
            Extender.DockIndicatorFactory = theme.Extender.DockIndicatorFactory;
            Extender.DockOutlineFactory = theme.Extender.DockOutlineFactory;
            Extender.DockPaneCaptionFactory = theme.Extender.DockPaneCaptionFactory;
            Extender.DockPaneFactory = theme.Extender.DockPaneFactory;
            Extender.DockPaneSplitterControlFactory = theme.Extender.DockPaneSplitterControlFactory;
            Extender.DockPaneStripFactory = theme.Extender.DockPaneStripFactory;
            Extender.DockWindowFactory = theme.Extender.DockWindowFactory;
            Extender.FloatWindowFactory = theme.Extender.FloatWindowFactory;
            Extender.PaneIndicatorFactory = theme.Extender.PaneIndicatorFactory;
            Extender.PanelIndicatorFactory = theme.Extender.PanelIndicatorFactory;
            Extender.WindowSplitterControlFactory = theme.Extender.WindowSplitterControlFactory;
        }
    }
}
