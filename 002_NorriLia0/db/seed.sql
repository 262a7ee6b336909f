-- Smallest seed a first run needs.
SET sql_mode = '';
