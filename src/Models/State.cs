/*
 * Entity for a state, tied to its country through Country_ID, with the students who live in it;
 * the constructor starts Students empty.
 */
namespace Registration_Form.Models
{
    using System.Collections.Generic;

    public partial class State
    {
        public State()
        {
            this.Students = new HashSet<Student>();
        }

        public int StateId { get; set; }
        public string StateName { get; set; }
        public int Country_ID { get; set; }

        public virtual Country Country { get; set; }
        public virtual ICollection<Student> Students { get; set; }
    }
}
