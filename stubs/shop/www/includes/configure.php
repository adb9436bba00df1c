<?php
// Stand-in shop's configuration: the MariaDB database that stubs/shop/start.sh starts on loopback.
define('DB_SERVER', '127.0.0.1:3307');
define('DB_SERVER_USERNAME', 'shop');
define('DB_SERVER_PASSWORD', 'shop');
define('DB_DATABASE', 'shop');
define('DB_PREFIX', '');
