# Stand-in for a store's own database server: a second MariaDB server on 127.0.0.1:3307 with
# the store account's password (GartaVan's StorePassword setting), loaded with the same schema.
# Sourced by scripts/start.sh and scripts/test.sh after scripts/env.sh.
start_db 3307 '<password>'
