/*
 * Entity Framework migrations setup for the DataConnection context, with automatic migrations
 * turned off so schema changes need explicit migration classes, and an empty seed step.
 */
namespace Registration_Form.Migrations
{
    using System.Data.Entity;
    using System.Data.Entity.Migrations;
    using Registration_Form.Models;

    internal sealed class Configuration : DbMigrationsConfiguration<Registration_Form.Models.DataConnection>
    {
        public Configuration()
        {
            AutomaticMigrationsEnabled = false;
        }

        protected override void Seed(Registration_Form.Models.DataConnection context)
        {
        }
    }
}
