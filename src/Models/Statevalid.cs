    /*
     * Attaches StateMetaData as metadata to Statevalid's own nested State type, which is separate
     * from the State entity; both classes are empty.
     */
    using System.ComponentModel.DataAnnotations;
    using System.ComponentModel.DataAnnotations.Schema;
    using System.Web;

namespace Registration_Form.Models
{
    public partial class Statevalid
    {
        [MetadataType(typeof(StateMetaData))]
        public partial class State
        {
        }
        public class StateMetaData
        {
        }
    }

}
