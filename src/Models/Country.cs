/*
 * Entity for a country with its id, name and the states and students that belong to it; the
 * constructor starts both collections empty, so a new instance never has them null.
 */
namespace Registration_Form.Models
{
    using System.Collections.Generic;
    
    public partial class Country
    {
        public Country()
        {
            this.States = new HashSet<State>();
            this.Students = new HashSet<Student>();
        }
    
        public int CountryId { get; set; }
        public string CountryName { get; set; }
    
        public virtual ICollection<State> States { get; set; }
        public virtual ICollection<Student> Students { get; set; }
    }
}
