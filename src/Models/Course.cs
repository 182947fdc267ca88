/*
 * Entity for a course with its id, name, an IsCheck selection flag and its registrations; the
 * constructor starts RegistredCourses empty.
 */
namespace Registration_Form.Models
{
    using System.Collections.Generic;
    
    public partial class Course
    {
        public Course()
        {
            this.RegistredCourses = new HashSet<RegistredCourse>();
        }
    
        public int CourseId { get; set; }
        public string CourseName { get; set; }

        public bool IsCheck { get; set; }

        public virtual ICollection<RegistredCourse> RegistredCourses { get; set; }
    }
}
