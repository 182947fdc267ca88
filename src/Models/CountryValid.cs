/*
 * Declares an empty nested Country type and a private CountryModel that holds a list of it;
 * because CountryModel is private, only code inside CountryValid can use it.
 */
namespace Registration_Form.Models
{
    using System.Collections.Generic;
    using System.ComponentModel.DataAnnotations;
    using System.ComponentModel.DataAnnotations.Schema;
    using System.Web;
    
    public partial class CountryValid
    {
        public class Country
        {
        }
        private class CountryModel
        {
            public List<CountryValid.Country> Countries { get; set; }
        }
    }
    
}
