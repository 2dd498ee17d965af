// Stand-in for the Controld library (its licence object Controld.Office and the text-box format
// names), not available here. The licence check stays in force: this Office ALWAYS refuses, so
// the program runs as the demo the activation dialog offers. It holds no key and nothing in it
// lets a check pass.
namespace Controld
{
    public class Office
    {
        /// <summary>Looks for an activated licence of the given product: there is never one here,
        /// so the answer is always False.</summary>
        public bool BusAcPro(string versionProducto)
        {
            return false;
        }

        /// <summary>Checks a licence number, customer, generated code and activation code: always
        /// refused (False).</summary>
        public bool ReLi(string producto, string cliente, string generada, string activacion)
        {
            return false;
        }
    }

    /// <summary>Format codes the program passes to ModuloComun.FormatoTextBox. Mayusculas is the
    /// code the program uses for free text kept in capitals (names, descriptions: 55).</summary>
    public enum TextBoxConFormato
    {
        Mayusculas = 55
    }
}
