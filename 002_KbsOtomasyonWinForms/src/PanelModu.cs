/*
 * Declares a two-member enumeration with implicit values 0 and 1.
 */
namespace KbsOtomasyon.WinForms;

public enum PanelModu
{
    /// <summary>
    /// Being 0, this is the value of any unassigned PanelModu.
    /// </summary>
    Gonderilecekler,
    Konaklayanlar
}
