/*
 * Entity linking one student to one course, with a serial number, the creation time and navigation
 * properties to both the student and the course.
 */
namespace Registration_Form.Models
{
    using System;
    
    public partial class RegistredCourse
    {
        public int SrNo { get; set; }
        public int StudentId { get; set; }
        public int CourseId { get; set; }
        public System.DateTime CreatedDate { get; set; }
    
        public virtual Course Course { get; set; }
        public virtual Student Student { get; set; }
    }
}
